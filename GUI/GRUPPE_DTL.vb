' A detail form for creating or editing one group (GRUPPE) record. The caller runs GRUPPE_DTL_show
' with a GRUPPE_Args argument, which applies the colors, reads the user's security level and fills
' the fields. With no record the fields are blank and Tag is "NEU"; otherwise they come from the
' record, Tag is "UPD" and the loaded Hauptgruppe is kept in SAVhgruppe. cmdOK_Click validates,
' then inserts or rereads and updates the record, sets syKonstanten.gCmdRC to "ok" and disposes
' the parent; cmdExit sets "exit". The project name is filled from a selection dialog (button or
' F4) or when the project field is left.
Imports VELLENIA
Imports GBO

Public Class GRUPPE_DTL
    ' Member variables
    '-----------------
    ' mRec       : holds the records
    ' SAVhgruppe : holds original Hauptgruppe when updating
#Region "Member variables"
    ''' <summary>
    ''' Security level from A_BO.GetSecurity; "0" ends the show routine before any field or Tag is
    ''' set, "1" makes the form read-only.
    ''' </summary>
    Private gSec As String
    Private mRec As GRUPPE
    Private SAVhgruppe As String


#End Region
    ''' <summary>
    ''' Not wired by Handles; e must be a GRUPPE_Args, otherwise the CType below fails and the error
    ''' handler only shows a message.
    ''' </summary>
    Sub GRUPPE_DTL_show(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Initialisierung diverser Konstanten für Tab-Farben, Header-Farben, usw anhand der Kundendatei 
        '--------------------------------------------------------------------------------------------------------
        On Error GoTo Err_DTL_Details
        GRUPPE_DTL_colors()

        'Sicherheitseinstellungen ingl Formularfelder stufen
        '----------------------------------------------------------
        gSec = A_BO.GetSecurity(syKonstanten.gWinUser, "GRUPPE")
        ' Values other than "0" and "1" fall through and leave every field editable.
        Select Case gSec
            Case "0" : Exit Sub
            Case "1" 'Konten muss kein Datensatz angelegt werden, haben nur read-write oder read-only, 0 = none
                txtGRPhgruppe.Enabled = False
                txtGRPhgruppe.Appearance = syKonstanten.gAppDisabled
                TxtGRPProjektnr.Enabled = False
                TxtGRPProjektnr.Appearance = syKonstanten.gAppDisabled
                TxtGRPgruppe.Enabled = False
                TxtGRPgruppe.Appearance = syKonstanten.gAppDisabled
                TxtGRPart.Enabled = False
                TxtGRPart.Appearance = syKonstanten.gAppDisabled
                TxtGRPbezeichnung.Enabled = False
                TxtGRPbezeichnung.Appearance = syKonstanten.gAppDisabled
                TxtGRPauto.Enabled = False
                TxtGRPauto.Appearance = syKonstanten.gAppDisabled
                TxtGRPloek.Enabled = False
                TxtGRPloek.Appearance = syKonstanten.gAppDisabled
                ' Hiding OK is what keeps a read-only user from saving; Exit stays available.
                cmdOK.Visible = False
        End Select

        'Daten laden
        '-----------
        mRec = CType(e, GRUPPE_Args).GRUPPE_Get

        'Neuer Datensatz?
        '----------------
        If mRec Is Nothing Then

            'Initialisierung der Formular-Felder
            '-------------------------------------------------------------------------------------------------
            Tag = "NEU"
            lblHeader.Text = "Neue Gruppe"

            txtGRPhgruppe.DataSource = A_BO.LadeCodetabelle("HAUPTGRUPPE", "A") 'Datenquelle der Combobox laden
            ' Defaults for a new group: Hauptgruppe "0", project 0 and Art "B".
            txtGRPhgruppe.Text = "0"
            TxtGRPProjektnr.Value = 0
            TxtGRPgruppe.Text = Nothing
            TxtGRPart.DataSource = A_BO.LadeCodetabelle("CODEART", "A") 'Datenquelle der Combobox laden
            TxtGRPart.Text = "B"
            TxtGRPbezeichnung.Text = Nothing
            TxtGRPauto.Text = Nothing
            TxtGRPloek.Text = Nothing

            TxtGRPaeda.Text = Nothing
            ' For a new record both user fields show the current Windows user and both dates stay
            ' empty.
            TxtGRPaeuser.Text = syKonstanten.gWinUser
            txtGRPerda.Text = Nothing
            TxtGRPeruser.Text = syKonstanten.gWinUser

        Else
            'Bestehender Datensatz, Formular füllen
            '---------------------------------------
            Tag = "UPD"
            lblHeader.Text = "Gruppe »" & " " & mRec.GRPgruppe & " " & "«"


            txtGRPhgruppe.DataSource = A_BO.LadeCodetabelle("HAUPTGRUPPE", "A") 'Datenquelle der Combobox laden
            txtGRPhgruppe.Text = mRec.GRPhgruppe
            ' Project and group are locked on update because, together with SAVhgruppe, they are
            ' the key used to reread the record in cmdOK_Click. Hauptgruppe stays editable, so its
            ' original value has to be kept separately.
            TxtGRPProjektnr.Enabled = False
            TxtGRPProjektnr.Appearance = syKonstanten.gAppDisabled
            TxtGRPProjektnr.Value = mRec.GRPprojektnr
            TxtGRPgruppe.Enabled = False
            TxtGRPgruppe.Appearance = syKonstanten.gAppDisabled
            TxtGRPgruppe.Text = mRec.GRPgruppe
            TxtGRPart.DataSource = A_BO.LadeCodetabelle("CODEART", "A") 'Datenquelle der Combobox laden
            TxtGRPart.Text = mRec.GRPart
            TxtGRPbezeichnung.Text = mRec.GRPbezeichnung
            TxtGRPauto.Text = mRec.GRPauto
            TxtGRPloek.Text = mRec.GRPloek

            ' Dates up to 1/1/1900 count as unset and leave the text box empty.
            If mRec.GRPaeda > #1/1/1900# Then TxtGRPaeda.Text = mRec.GRPaeda
            TxtGRPaeuser.Text = mRec.GRPaeuser

            If mRec.GRPerda > #1/1/1900# Then txtGRPerda.Text = mRec.GRPerda
            TxtGRPeruser.Text = mRec.GRPeruser
        End If

        ' Taken after both branches and before the user can edit. On update it is the stored
        ' Hauptgruppe; on insert it is whatever the combobox yields for "0".
        SAVhgruppe = txtGRPhgruppe.Value

        Exit Sub
' Any runtime error in the show routine ends here; fields filled before the error keep their
' values.
Err_DTL_Details:
        'Fehlerroutine
        '--------------
        MsgBox(Err.Number & " " & Err.Description, vbCritical, "Fehler in GRUPPE_DTL_show")
    End Sub
    Private Sub GRUPPE_DTL_colors()
        'Initialisierung diverser Konstanten für Tab-Farben, Header-Farben, usw anhand der Kundendatei 
        '---------------------------------------------------------------------------------------------
        Me.grpHeader.Appearance = syKonstanten.gAppHeader
        Me.TabControl.Appearance = syKonstanten.gAppTab
        Me.TabControl.ActiveTabAppearance = syKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = syKonstanten.gAppTabClient
        Me.grpBottom.Appearance = syKonstanten.gAppBottom
    End Sub

    ''' <summary>
    ''' All failed checks are collected in strError, but only the first failing field gets focus,
    ''' because Focus is called only while strError is still empty. Example: with group and
    ''' Bezeichnung both empty, focus goes to the group field and the message lists both lines.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        'Button: OK anklicken
        '--------------------
        Dim strError As String
        Dim vRec As New GBO.GRUPPE

        'Plausichecks
        '------------
        On Error GoTo Err_cmdOK_Click

        'Projekt auf Existenz prüfen
        '----------------------------------------------------
        If TxtGRPProjektnr.Value > 0 Then
            ' A project number above 0 must resolve to a name; project 0 skips the check.
            txtPJNAME.Text = PROJEKT.GetF_PJname(CLng(TxtGRPProjektnr.Text))
            If Len(txtPJNAME.Text) = 0 Then
                If Len(strError) = 0 Then
                    TxtGRPProjektnr.Focus()
                End If
                strError = strError & "- Projekt ist ungülig" & vbNewLine
            End If

        End If

        'PK-Feld Gruppe
        '------------
        If Len(TxtGRPgruppe.Text) = 0 Then
            If Len(strError) = 0 Then
                TxtGRPgruppe.Focus()
            End If
            strError = strError & "- Gruppe fehlt" & vbNewLine
        End If

        ' Art is checked through SelectedItem rather than Text because the stored value is
        ' SelectedItem.DataValue.
        If TxtGRPart.SelectedItem Is Nothing Then
            If Len(strError) = 0 Then
                TxtGRPart.Focus()
            End If
            strError = strError & "- Art ungültig" & vbNewLine
        End If

        If Len(TxtGRPbezeichnung.Text) = 0 Then
            If Len(strError) = 0 Then
                TxtGRPbezeichnung.Focus()
            End If
            strError = strError & "- Bezeichnung fehlt" & vbNewLine
        End If

        'In der BO werden überblicherweise keine Messageboxen ausgegeben,
        'somit erfolgt die Ausgabe der Meldung an Hand der strError-Variable im UserInterfaceLayer.
        '-------------------------------------------------------------------------------------------
        If Len(strError) > 0 Then
            strError = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & strError
            MsgBox(strError, MsgBoxStyle.OkOnly, ParentForm.Text)
            Exit Sub
        End If

        'Update vorbereiten
        '------------------
        If Tag = "UPD" Then

            ' On update the stored record is reread under its original Hauptgruppe, so values not
            ' on the form keep what is stored; the form values then overwrite it.
            vRec = vRec.Read_GRUPPE(SAVhgruppe, CLng(TxtGRPProjektnr.Value), TxtGRPgruppe.Value)
        End If

        'Update ausgeben
        '----------------
        vRec.GRPhgruppe = txtGRPhgruppe.Value
        ' CLng raises an error if the value cannot be converted, which jumps to the error handler
        ' with the form still open.
        vRec.GRPprojektnr = CLng(TxtGRPProjektnr.Value)
        vRec.GRPgruppe = TxtGRPgruppe.Value
        vRec.GRPart = TxtGRPart.SelectedItem.DataValue
        vRec.GRPbezeichnung = TxtGRPbezeichnung.Value
        vRec.GRPauto = TxtGRPauto.Value
        vRec.GRPloek = TxtGRPloek.Value

        ' If Insert or Update returns False, the sub returns without setting gCmdRC and without
        ' closing, so the user can correct the input.
        If Tag = "NEU" Then
            'Insert-Routine ausführen
            '------------------------
            If vRec.Insert_GRUPPE(vRec) = False Then Exit Sub

        Else
            'Update-Routine ausführen
            '------------------------
            vRec.GRPaeda = TxtGRPaeda.Text
            ' SAVhgruppe is passed as well so the update can find the record even if Hauptgruppe
            ' was changed on the form.
            If vRec.Update_GRUPPE(vRec, SAVhgruppe) = False Then Exit Sub
        End If

        'Rückgabewert/Returncode
        '------------------------
        syKonstanten.gCmdRC = "ok"
        ' The caller reads gCmdRC to see the outcome; disposing the parent container closes the
        ' dialog.
        Parent.Dispose()  'ruft den Designer-Dispose-Part auf

        Exit Sub
' Errors from validation, conversion or saving land here; nothing is closed and gCmdRC is not set.
Err_cmdOK_Click:
        'Fehlerroutine
        '--------------
        MsgBox(Err.Number & " " & Err.Description, vbCritical, "Fehler in GRUPPE_cmdOK_Click")

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        'Button: Exit anklicken
        syKonstanten.gCmdRC = "exit"
        ' Leaves without saving; the form values are dropped.
        Parent.Dispose()  'ruft den Designer-Dispose-Part auf

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F4 in the project field opens the same selection as the ".." button. Every key, F4
        ' included, is then passed on to the base processing.
        If keyData = Keys.F4 Then
            ' F4 opens the selection only while the project field has focus; elsewhere it just
            ' goes to the base processing.
            If TxtGRPProjektnr.Focused Then
                ' The handler is called directly with empty arguments; it does not use sender or
                ' e.
                TxtGRPProjektnr_EditorButtonClick("", Nothing)
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub TxtGRPProjektnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtGRPProjektnr.EditorButtonClick
        ' X= Breite, Y = Höhe
        '
        ' Call Projekt-Selection (F15-ALT)
        syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X
        syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y
        ' The results are read right after New with no Show call, so the selection has to finish
        ' while the form is being constructed. An empty name means nothing was chosen and the
        ' fields stay as they are.
        Dim vForm As New Projekt_SEL_PJname_show
        If Len(vForm.ErgPJname) <> 0 Then
            Me.TxtGRPProjektnr.Text = vForm.ErgPJprojektnr
            Me.txtPJNAME.Text = vForm.ErgPJname
        End If

    End Sub

    Private Sub TxtGRPProjektnr_GotFocus(sender As Object, e As EventArgs) Handles TxtGRPProjektnr.GotFocus
        ' Selecting the whole content lets a typed number replace the old one.
        TxtGRPProjektnr.SelectAll()
    End Sub

    Private Sub TxtGRPProjektnr_Leave(sender As Object, e As EventArgs) Handles TxtGRPProjektnr.Leave
        ' Unlike the check in cmdOK_Click, this lookup runs for any value, 0 included, and
        ' overwrites the name shown.
        txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(TxtGRPProjektnr.Value)
    End Sub
End Class
