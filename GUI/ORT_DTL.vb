''' <summary>
''' Shows a place record with country, postal code and place name for creating or editing, then
''' checks and saves it. ORT_DTL_show applies the colors and reads the user's security level for
''' "ORT". It sets Me.Tag to "NEU" or "UPD" depending on whether the event args carry a record, and
''' in update mode it locks country and postal code. cmdOK_Click uses that Tag to choose between
''' Insert_ORT and Update_ORT. Both buttons report their outcome through gCmdRC and then dispose the
''' parent container.
''' </summary>
Public Class ORT_DTL
    Dim gSec As String
    Dim mRec As GBO.ORT

    Sub ORT_DTL_show(ByVal sender As Object, ByVal e As System.EventArgs)
        On Error GoTo err_Renamed
        Call ORT_DTL_colors()

        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "ORT")
        ' Level "0" leaves the form without data or mode. Level "1" makes every field read-only
        ' and hides OK, so only Exit remains. Any other value leaves the form editable.
        Select Case gSec
            Case "0"
                Exit Sub
            Case "1"
                TxtORTland.Enabled = False
                TxtORTland.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtORTplz.Enabled = False
                TxtORTplz.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtORTort.Enabled = False
                TxtORTort.Appearance = VELLENIA.syKonstanten.gAppDisabled
                cmdOK.Visible = False
        End Select

        ' e must be an ORT_Args; any other type raises a cast error that goes to the handler
        ' below.
        mRec = CType(e, ORT_Args).ORT_Get

        If mRec Is Nothing Then
            Me.Tag = "NEU"
            lblHeader.Text = "Neuer Ort"
            TxtORTland.DataSource = GBO.A_BO.LadeCodetabelle("LAND", "A")
            TxtORTplz.Text = Nothing
            TxtORTort.Text = Nothing
        Else
            Me.Tag = "UPD"
            lblHeader.Text = "Ändern » " & GBO.A_BO.LadeCodebezeichnung("LAND", mRec.ORTland, "A") & " / " & mRec.ORTplz & " «"

            ' Country and postal code together identify the record, as Read_ORT uses both, so they
            ' stay locked when editing.
            TxtORTland.Enabled = False
            TxtORTland.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtORTland.DataSource = GBO.A_BO.LadeCodetabelle("LAND", "A")
            TxtORTland.Text = mRec.ORTland

            TxtORTplz.Enabled = False
            TxtORTplz.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtORTplz.Text = mRec.ORTplz

            TxtORTort.Text = mRec.ORTort
        End If
        Exit Sub
err_Renamed:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ORT_DTL_show")
    End Sub

    Private Sub ORT_DTL_colors()
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader

        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient

        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' gMsg collects every validation message, while focus moves only to the first failing
        ' field because it is set only while gMsg is still empty.
        Dim gMsg As String
        Dim mRec As New GBO.ORT

        On Error GoTo err_Renamed
        ' Fehlerprüfung:
        If TxtORTland.SelectedItem Is Nothing Then
            If Len(gMsg) = 0 Then
                TxtORTland.Focus()
            End If
            gMsg = gMsg & "- Land ungültig" & vbCrLf
        End If

        ' Val gives 0 for "", "ab" or "0", so all of these count as a missing postal code.
        If Val(TxtORTplz.Text) = 0 Then
            If Len(gMsg) = 0 Then
                TxtORTplz.Focus()
            End If
            gMsg = gMsg & "- Postleitzahl fehlt" & vbCrLf
        End If
        If Len(TxtORTort.Text) = 0 Then
            If Len(gMsg) = 0 Then
                TxtORTort.Focus()
            End If
            gMsg = gMsg & "- Ortsbezeichnung fehlt" & vbCrLf
        End If

        ' Bei Fehlern: Stopp
        If Len(gMsg) > 0 Then
            gMsg = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & gMsg
            MsgBox(gMsg, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        ' aktuellen Satz holen
        If Me.Tag = "UPD" Then
            ' Reloads the stored record by country and postal code, which are locked in this mode
            ' and so still hold the values shown when the form opened.
            mRec = mRec.Read_ORT(CStr(TxtORTland.SelectedItem.DataValue), CStr(TxtORTplz.Value))
        End If

        ' alle Werte abfüllen (Unterscheidung ist nicht nötig)
        mRec.ORTland = CStr(TxtORTland.SelectedItem.DataValue)
        mRec.ORTplz = CStr(TxtORTplz.Value)
        mRec.ORTort = CStr(TxtORTort.Value)

        If Me.Tag = "NEU" Then
            ' If the insert or update fails, the form stays open and gCmdRC is left unchanged.
            If Not mRec.Insert_ORT(mRec) Then
                Exit Sub
            End If
        Else
            If Not mRec.Update_ORT(mRec) Then
                Exit Sub
            End If
        End If

        ' "ok" tells the caller the record was saved, while cmdExit sets "exit" instead.
        VELLENIA.syKonstanten.gCmdRC = "ok"
        Me.Parent.Dispose()
        Exit Sub
err_Renamed:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ORT_cmdOK_Click")
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

End Class
