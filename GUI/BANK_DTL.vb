' A user control for viewing, creating and editing one bank record: bank code, BIC, two name
' lines, country, postal code and city. BANK_DTL_show must run first. It takes a BANK_Args holding
' the record, or Nothing for a new one, applies the colours and the user's access level, fills the
' fields and sets Tag to "NEU" or "UPD". cmdOK_Click relies on that Tag to validate, save and
' report "ok" through the shared gCmdRC before disposing the hosting parent, and cmdExit reports
' "exit". A further button turns the bank fields into a new address, and F4 or the editor buttons
' pick a postal code and city together.
Imports Infragistics.Win.UltraWinEditors
Public Class BANK_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Holds the access level string from GetSecurity. Only "0" and "1" change the form, so any
    ''' other value leaves every field editable and OK visible.
    ''' </summary>
    Dim gSec As String
    ''' <summary>
    ''' The record handed in through BANK_Args, or Nothing for a new bank. cmdOK_Click declares its
    ''' own local mRec, which hides this field there.
    ''' </summary>
    Dim mRec As GBO.BANK

    Sub BANK_DTL_show(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Any runtime error skips the remaining steps and ends in the message box at the end of
        ' the method.
        On Error GoTo Err_BANK_DTL_show

        Call BANK_DTL_colors()

        '-------------------------------------- Security Start
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "BANK")

        ' For "0" the method exits before the record is read, so Tag stays unset, the fields stay
        ' empty and the country list is never loaded.
        Select Case gSec

            Case "0" ' Zugriff verboten
                TxtBLZblz.Enabled = False
                TxtBLZBIC.Enabled = False
                TxtBLZname1.Enabled = False
                TxtBLZname2.Enabled = False
                TxtBLZland.Enabled = False
                TxtBLZplz.Enabled = False
                TxtBLZort.Enabled = False
                cmdOK.Visible = False
                Exit Sub

            ' For "1" the fields are locked and greyed and OK is hidden, but the method carries on
            ' so the record is still shown.
            Case "1" ' Nur Anzeigen
                TxtBLZblz.Enabled = False
                TxtBLZblz.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtBLZBIC.Enabled = False
                TxtBLZBIC.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtBLZname1.Enabled = False
                TxtBLZname1.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtBLZname2.Enabled = False
                TxtBLZname2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtBLZland.Enabled = False
                TxtBLZland.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtBLZplz.Enabled = False
                TxtBLZplz.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtBLZort.Enabled = False
                TxtBLZort.Appearance = VELLENIA.syKonstanten.gAppDisabled
                cmdOK.Visible = False

        End Select
        '-------------------------------------- Security End

        mRec = CType(e, BANK_Args).BANK_Get

        ' A missing record means creation ("NEU"); otherwise the form edits the given record
        ' ("UPD").
        If mRec Is Nothing Then
            Me.Tag = "NEU"
            lblHeader.Text = "Neue Bankverbindung"
            TxtBLZblz.Text = Nothing
            TxtBLZBIC.Text = Nothing
            TxtBLZname1.Text = Nothing
            TxtBLZname2.Text = Nothing
            ' The country list is loaded in both branches, but here nothing is selected, so the
            ' user must pick a country before OK passes validation.
            TxtBLZland.DataSource = GBO.A_BO.LadeCodetabelle("LAND", "A")
            TxtBLZplz.Text = Nothing
            TxtBLZort.Text = Nothing
        Else
            Me.Tag = "UPD"
            lblHeader.Text = "Ändern » " & mRec.BLZname1 & " «"
            ' The bank code is the key later passed to Read_BANK, so it is locked in update mode
            ' to keep the re-read and the update on the same record.
            TxtBLZblz.Enabled = False
            TxtBLZblz.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtBLZblz.Text = mRec.BLZblz
            TxtBLZBIC.Text = mRec.BLZBIC
            TxtBLZname1.Text = mRec.BLZname1
            TxtBLZname2.Text = mRec.BLZname2
            TxtBLZland.DataSource = GBO.A_BO.LadeCodetabelle("LAND", "A")
            TxtBLZland.Text = mRec.BLZland
            TxtBLZplz.Text = mRec.BLZplz
            TxtBLZort.Text = mRec.BLZort
        End If

        Exit Sub

Err_BANK_DTL_show:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in BANK_DTL_show")
    End Sub


    ''' <summary>
    ''' All colours come from shared appearance constants, so every detail form looks the same.
    ''' </summary>
    Private Sub BANK_DTL_colors()
        Me.grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        Me.TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        Me.TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        Me.grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim mError As String
        Dim mRec As New GBO.BANK

        On Error GoTo Err_BANK_cmdOK_Click

        '#########################################################################################
        ' Prüffunktionen
        '#########################################################################################
        If Len(Me.TxtBLZblz.Text) = 0 Then
            ' Focus goes only to the first failing field, because mError is empty only before the
            ' first error. If bank code and name 1 are both empty, focus lands on the bank code
            ' and both messages are listed.
            If Len(mError) = 0 Then Me.TxtBLZblz.Focus()
            mError = mError & "- Bankleitzahl fehlt" & vbCrLf
        End If

        If Len(Me.TxtBLZname1.Text) = 0 Then
            If Len(mError) = 0 Then Me.TxtBLZname1.Focus()
            mError = mError & "- Bankbezeichnung-1 fehlt" & vbCrLf
        End If

        ' The country is checked by its selected item rather than its text, because the saved
        ' value is the item's DataValue.
        If TxtBLZland.SelectedItem Is Nothing Then
            If Len(mError) = 0 Then Me.TxtBLZland.Focus()
            mError = mError & "- Land ungültig" & vbCrLf
        End If

        ' Any collected error is shown and nothing is saved.
        If Len(mError) > 0 Then
            mError = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & mError
            MsgBox(mError, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        '#########################################################################################
        ' Record neu lesen, falls der Record parallel geändert wurde
        '#########################################################################################
        If Me.Tag = "UPD" Then mRec.Read_BANK(CStr(Me.TxtBLZblz.Value))

        '#########################################################################################
        ' Record ändern
        '#########################################################################################
        mRec.BLZblz = CStr(Me.TxtBLZblz.Value)                                          ' !CH.PK
        ' In update mode the record was just re-read from storage, so only the properties assigned
        ' here overwrite what is stored.
        mRec.BLZBIC = CStr(Me.TxtBLZBIC.Value)                                          ' !CH.NU
        mRec.BLZname1 = CStr(Me.TxtBLZname1.Value)                                      ' !CH.MU
        mRec.BLZname2 = CStr(Me.TxtBLZname2.Value)                                      ' !CH.NU
        ' SelectedItem cannot be Nothing here, because validation already stopped the save if it
        ' was.
        mRec.BLZland = CStr(TxtBLZland.SelectedItem.DataValue)                          ' !CH.MU
        mRec.BLZplz = CStr(Me.TxtBLZplz.Value)                                          ' !CH.NU
        mRec.BLZort = CStr(Me.TxtBLZort.Value)                                          ' !CH.NU

        '#########################################################################################
        ' Record wegspeichern
        '#########################################################################################
        If Me.Tag = "NEU" Then
            ' If the insert or update fails, the method returns without setting gCmdRC and without
            ' disposing, so the form stays open with the user's input.
            If Not mRec.Insert_BANK(mRec) Then Exit Sub
        Else
            If Not mRec.Update_BANK(mRec) Then Exit Sub
        End If
        ' The caller reads gCmdRC to learn the outcome, and disposing the parent closes the host
        ' window.
        VELLENIA.syKonstanten.gCmdRC = "ok"
        Me.Parent.Dispose()
        Exit Sub

Err_BANK_cmdOK_Click:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in BANK_cmdOK_Click")
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Closes without saving and reports "exit" through the same shared result variable.
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub


    Private Sub cmdADRESSE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdADRESSE.Click
        Dim mADDRESSE As GBO.ADRESSE
        Dim mBANKname1 As String
        Dim mBANKname2 As String
        Dim mName1 As String
        Dim mName2 As String

        Try
            mADDRESSE = New GBO.ADRESSE
            ' The new address gets its number from GetNewRecordID("AD") before anything else is
            ' filled.
            mADDRESSE.ADadnr = GBO.A_BO.GetNewRecordID("AD")
            mADDRESSE.ADadtype = "F"
            mADDRESSE.ADanrede = "5"
            mADDRESSE.ADtitel = "0"
            mADDRESSE.ADtitelB = "0"
            mADDRESSE.ADsprache = "0"

            mBANKname1 = Me.TxtBLZname1.Text
            mBANKname2 = Me.TxtBLZname2.Text
            ' Names over 50 characters are split at the first space at or after position 35. For a
            ' 60-character name with its first such space at position 40, InStr returns 40, so
            ' line one gets the first 39 characters and the remainder gets everything after the
            ' space. If no space is found, InStr returns 0, the whole name goes to line one and
            ' the remainder stays Nothing.
            If Len(mBANKname1) > 50 Then
                If InStr(35, mBANKname1, " ") > 1 Then
                    mName1 = mBANKname1.Substring(0, InStr(35, mBANKname1, " ") - 1)
                    mName2 = mBANKname1.Substring(InStr(35, mBANKname1, " "))
                    mADDRESSE.ADznf1 = Trim(mName1)
                Else
                    mADDRESSE.ADznf1 = Trim(mBANKname1)
                End If

                ' The split remainder is used only when bank name 2 is empty; otherwise name 2
                ' wins and the remainder is dropped.
                If mBANKname2 = "" Then
                    mADDRESSE.ADvnf2 = Trim(mName2)
                Else
                    mADDRESSE.ADvnf2 = Trim(mBANKname2)
                End If

                ' ADsube takes the first 50 characters untrimmed.
                mADDRESSE.ADsube = mBANKname1.Substring(0, 50)

            Else
                mADDRESSE.ADznf1 = Trim(mBANKname1)
                mADDRESSE.ADvnf2 = Trim(mBANKname2)
                mADDRESSE.ADsube = Trim(mBANKname1)
            End If

            ' The split pieces and name 2 can still be longer than 50 characters, for example 69
            ' characters when the space sits at position 70, so all three fields are cut to 50
            ' here.
            If Len(mADDRESSE.ADsube) > 50 Then mADDRESSE.ADsube = mADDRESSE.ADsube.Substring(0, 50)
            If Len(mADDRESSE.ADznf1) > 50 Then mADDRESSE.ADznf1 = mADDRESSE.ADznf1.Substring(0, 50)
            If Len(mADDRESSE.ADvnf2) > 50 Then mADDRESSE.ADvnf2 = mADDRESSE.ADvnf2.Substring(0, 50)

            ' The country is copied from SelectedItem.DataValue (Code), as saving stores it.
            If Me.TxtBLZland.SelectedItem IsNot Nothing Then mADDRESSE.ADland = CStr(Me.TxtBLZland.SelectedItem.DataValue)
            mADDRESSE.ADplz = Me.TxtBLZplz.Text
            mADDRESSE.ADort = Me.TxtBLZort.Text
            mADDRESSE.ADzuskennz = "P"

            ' Every remaining address field gets a neutral value: "0" for codes, 0 for numbers and
            ' Nothing for text and date.
            mADDRESSE.ADnomail = 0
            mADDRESSE.ADledname = Nothing
            mADDRESSE.ADberuf = Nothing
            mADDRESSE.ADgebdatum = Nothing
            mADDRESSE.ADfamstand = "0"
            mADDRESSE.ADstaatsb = "0"
            mADDRESSE.ADfadnr = 0
            mADDRESSE.ADfoto = 0
            mADDRESSE.ADbankblz = Nothing
            mADDRESSE.ADbank = Nothing
            mADDRESSE.ADbankbic = Nothing
            mADDRESSE.ADbankkonto = Nothing
            mADDRESSE.ADbankiban = Nothing
            mADDRESSE.ADfinummer = Nothing
            mADDRESSE.ADuid = Nothing
            mADDRESSE.ADquelle = "0"
            mADDRESSE.ADfunktion = "0"
            mADDRESSE.ADloek = Nothing

            ' The address form is only constructed with the prepared record. The empty With block
            ' reads nothing back from it.
            With New ADRESSE_DTL_new(mADDRESSE)
            End With
        Catch ex As Exception
            ' Unlike the other handlers, this one uses Try/Catch and shows the full exception with
            ' its stack trace.
            MsgBox(ex.ToString & vbNewLine & ex.StackTrace, MsgBoxStyle.Exclamation, "Error: Adresse anlegen ...")
        End Try
    End Sub


    Private Sub txtBLZplz_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtBLZplz.EditorButtonClick
        ' The mouse position is stored in shared globals just before the place selector is
        ' created.
        VELLENIA.syKonstanten.gMousePosX = Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = Control.MousePosition.Y
        With New Ort_SEL_ORTort_show
            ' An empty postal code result means nothing was chosen, so both fields keep their
            ' values.
            If Len(.ErgORTplz) = 0 Then Exit Sub
            Me.TxtBLZplz.Text = .ErgORTplz
            Me.TxtBLZort.Text = .ErgORTort

        End With
    End Sub

    ''' <summary>
    ''' Does the same as the postal code handler, so both buttons fill postal code and city
    ''' together.
    ''' </summary>
    Private Sub txtBLZort_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtBLZort.EditorButtonClick
        VELLENIA.syKonstanten.gMousePosX = Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = Control.MousePosition.Y
        With New Ort_SEL_ORTort_show
            If Len(.ErgORTplz) = 0 Then Exit Sub
            Me.TxtBLZplz.Text = .ErgORTplz
            Me.TxtBLZort.Text = .ErgORTort

        End With
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F4 Then
            ' F4 calls the handlers with "" and Nothing, which they never read. The key then goes
            ' on to the base class for its normal handling.
            If Me.TxtBLZplz.Focused Then Call txtBLZplz_EditorButtonClick("", Nothing)
            If Me.TxtBLZort.Focused Then Call txtBLZort_EditorButtonClick("", Nothing)
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
