''' <summary>
''' Renames a user everywhere the user name is stored, as a user-control dialog. Benutzer_RNM_show
''' checks the current Windows user's "systemverwaltung" level and then fills read-only fields from
''' the record passed in the event args. cmdOK_Click validates the new name and then calls
''' Benutzer_umschreiben for a fixed sequence of table/column pairs, each an UPDATE replacing the
''' old name with the new one. The first failure jumps to Abbruch, which runs every pair again with
''' the values swapped. The outcome reaches the caller through VELLENIA.syKonstanten.gCmdRC, and the
''' hosting container is then disposed.
''' </summary>
Public Class Benutzer_RNM

#Region "Declarations"
    ''' <summary>
    ''' Security level string returned by GetSecurity; only "0" changes behaviour, by stopping
    ''' Benutzer_RNM_show before any record is loaded.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Record handed over through BENUTZER_Args; here it only supplies the values shown in the
    ''' read-only fields.
    ''' </summary>
    Private mRec As GBO.BENUTZER
#End Region


#Region "Public Fields"
    Public ErgPJname As String
#End Region


    Public Sub Benutzer_RNM_show(ByVal sender As Object, ByVal e As EventArgs)
        On Error GoTo err
        Benutzer_RNM_colors()

        ' Level "0" leaves the form empty but open, while "1" and every other value carry on
        ' identically.
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "systemverwaltung")

        Select Case gSec
            Case "0"
                Exit Sub
            Case "1"
            Case Else
        End Select

        ' DirectCast raises an error if e is not a BENUTZER_Args, and On Error turns that into the
        ' message box at err.
        Dim nArgs As BENUTZER_Args = DirectCast(e, BENUTZER_Args)
        mRec = nArgs.BENUTZER_Get
        Me.Tag = "UPD"
        lblHeader.Text = "Benutzer umbenennen"
        ' The old name is locked because txtUSRbenutzer.Value is what Benutzer_umschreiben matches
        ' against in the WHERE clause.
        txtUSRbenutzer.Enabled = False
        txtUSRbenutzer.Appearance = VELLENIA.syKonstanten.gAppDisabled
        txtUSRbenutzer.Text = mRec.USRbenutzer
        ' Change dates not after 01.01.1900 leave the box blank instead of showing that date; the
        ' same rule applies to the creation date below.
        If mRec.USRaeda > "01.01.1900" Then txtUSRaeda.Text = mRec.USRaeda
        txtUSRaeuser.Text = mRec.USRaeuser

        If mRec.USRerda > "01.01.1900" Then txtUSRerda.Text = mRec.USRerda
        txtUSReruser.Text = mRec.USReruser


        Exit Sub
err:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in Benutzer_RNM_show")
    End Sub

    Private Sub txtNEUbenutzer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNEUbenutzer.GotFocus
        ' Selecting the whole text lets typing replace the current entry in one step.
        txtNEUbenutzer.SelectAll()
    End Sub

    ''' <summary>
    ''' All colours come from shared appearance settings, so this dialog matches the rest of the
    ''' application.
    ''' </summary>
    Private Sub Benutzer_RNM_colors()
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient

        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim nMsg As String
        Dim nBER As New GBO.BENUTZER

        ' Errors accumulate in nMsg, which starts as Nothing (Len gives 0). Only the first failing
        ' check moves the focus, because nMsg is still empty at that point.
        If txtNEUbenutzer.Value = "" Then
            If Len(nMsg) = 0 Then txtNEUbenutzer.Focus()
            nMsg = nMsg & "- Benutzer NEU ist erforderlich" & vbCrLf
        End If

        ' The lookup runs even for an empty name; any non-Nothing result means the new name is
        ' already taken.
        nBER = nBER.Read_BENUTZER(txtNEUbenutzer.Value, False)
        If Not nBER Is Nothing Then
            If Len(nMsg) = 0 Then txtNEUbenutzer.Focus()
            nMsg = nMsg & "- Benutzer NEU bereits vorhanden" & vbCrLf
        End If


        ' Any collected error ends the click here, before the database is touched.
        If Len(nMsg) > 0 Then
            nMsg = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & nMsg
            MsgBox(nMsg, MsgBoxStyle.OkOnly, Me.ParentForm.Text)

            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            GBO.A_BO.PelvetorLog("------- Benutzer umschreiben: " & txtUSRbenutzer.Value & " --> " & txtNEUbenutzer.Value, "RENAME")

            ' The BENUTZER row itself is renamed first. If that fails, the empty Then branch skips
            ' the Else and control falls straight through to Abbruch.
            If Benutzer_umschreiben("BENUTZER", "USRbenutzer") = False Then
            Else
                ' Each dependent column is renamed in this order, and the first False jumps to
                ' Abbruch, leaving the remaining pairs unrenamed.
                If Benutzer_umschreiben("BENUTZER_GEW", "USGbenutzer") = False Then GoTo Abbruch
                If Benutzer_umschreiben("BENUTZER_GRP", "USGbenutzer") = False Then GoTo Abbruch
                If Benutzer_umschreiben("BENUTZER_BER", "USBbenutzer") = False Then GoTo Abbruch
                If Benutzer_umschreiben("BENUTZER_OPT", "USObenutzer") = False Then GoTo Abbruch
                If Benutzer_umschreiben("BENUTZER_AD", "USAbenutzer") = False Then GoTo Abbruch
                If Benutzer_umschreiben("ADRESSE", "ADzustaendig") = False Then GoTo Abbruch
                If Benutzer_umschreiben("ER", "ERfbuser") = False Then GoTo Abbruch
                If Benutzer_umschreiben("ER", "ERfbuser2") = False Then GoTo Abbruch
                If Benutzer_umschreiben("FIBU", "FIBuser") = False Then GoTo Abbruch
                If Benutzer_umschreiben("KAMPR", "KPRuser") = False Then GoTo Abbruch
                If Benutzer_umschreiben("WIEDERVORLAGE", "TMNbenutzer") = False Then GoTo Abbruch
                If Benutzer_umschreiben("PROJEKT", "PJuserfibu") = False Then GoTo Abbruch
                If Benutzer_umschreiben("PROJEKT", "PJuserfibu2") = False Then GoTo Abbruch
                If Benutzer_umschreiben("PROJEKT", "PJuserZF") = False Then GoTo Abbruch
                If Benutzer_umschreiben("PROJEKT", "PJuserZF2") = False Then GoTo Abbruch
                If Benutzer_umschreiben("PROJEKT", "PJuserMNG") = False Then GoTo Abbruch
                If Benutzer_umschreiben("PROJEKT", "PJuserPF1") = False Then GoTo Abbruch
                If Benutzer_umschreiben("PROJEKT", "PJuserPF2") = False Then GoTo Abbruch
                If Benutzer_umschreiben("PROJEKT", "PJsachb") = False Then GoTo Abbruch

                If Benutzer_umschreiben("MAENGEL", "MNGfu1") = False Then GoTo Abbruch
                If Benutzer_umschreiben("MAENGEL", "MNGfu2") = False Then GoTo Abbruch
                If Benutzer_umschreiben("MAENGEL", "MNGfu3") = False Then GoTo Abbruch
                If Benutzer_umschreiben("MAENGEL", "MNGfu4") = False Then GoTo Abbruch
                If Benutzer_umschreiben("MAENGEL", "MNGfu5") = False Then GoTo Abbruch
                If Benutzer_umschreiben("MAENGEL", "MNGfu6") = False Then GoTo Abbruch
                If Benutzer_umschreiben("MAENGEL", "MNGfu7") = False Then GoTo Abbruch
                If Benutzer_umschreiben("MAENGEL", "MNGfu8") = False Then GoTo Abbruch
                If Benutzer_umschreiben("MAENGEL", "MNGzustaendig") = False Then GoTo Abbruch
                If Benutzer_umschreiben("MAENGEL", "MNGfestgest_von") = False Then GoTo Abbruch
                If Benutzer_umschreiben("MAENGEL", "MNGgemeldet_von") = False Then GoTo Abbruch
                If Benutzer_umschreiben("MAENGEL", "MNGweiterv") = False Then GoTo Abbruch
                If Benutzer_umschreiben("MAENGEL", "MNGabnahme_von") = False Then GoTo Abbruch
                If Benutzer_umschreiben("MAENGEL", "MNGvszust") = False Then GoTo Abbruch

                If Benutzer_umschreiben("PROJEKT_USR", "PJUbenutzer") = False Then GoTo Abbruch
                ' After the rename, any PROJEKT_USR rows still carrying the old name are deleted.
                ' Single quotes are doubled because the name is concatenated into the WHERE text,
                ' e.g. O'Neil becomes O''Neil.
                GBO.A_BO.Delete_ALL("PROJEKT_USR", String.Format("WHERE PJUbenutzer = '{0}'", Replace(CStr(txtUSRbenutzer.Value & ""), "'", "''")))
                Me.Cursor = Cursors.Default
                MsgBox("Benutzer " & txtUSRbenutzer.Value & " wurde in " & txtNEUbenutzer.Value & " geändert", MsgBoxStyle.Information, "Benutzer umschreiben")
                ' gCmdRC = "ok" tells the caller that every pair succeeded.
                VELLENIA.syKonstanten.gCmdRC = "ok"
                GoTo Fertig
            End If
            '---------------------------------------------------------------------------------------------------------
Abbruch:
            ' The rollback swaps the parameters so that the new name is written back to the old
            ' name. Return values are ignored, so every pair is attempted even if one fails.
            Benutzer_umschreiben("BENUTZER", "USRbenutzer", True)
            Benutzer_umschreiben("BENUTZER_GEW", "USGbenutzer", True)
            Benutzer_umschreiben("BENUTZER_GRP", "USGbenutzer", True)
            Benutzer_umschreiben("BENUTZER_BER", "USBbenutzer", True)
            Benutzer_umschreiben("BENUTZER_OPT", "USObenutzer", True)
            Benutzer_umschreiben("BENUTZER_AD", "USAbenutzer", True)
            Benutzer_umschreiben("ADRESSE", "ADzustaendig", True)
            Benutzer_umschreiben("ER", "ERfbuser", True)
            Benutzer_umschreiben("ER", "ERfbuser2", True)
            Benutzer_umschreiben("FIBU", "FIBuser", True)
            Benutzer_umschreiben("KAMPR", "KPRuser", True)
            Benutzer_umschreiben("WIEDERVORLAGE", "TMNbenutzer", True)
            Benutzer_umschreiben("PROJEKT", "PJuserfibu", True)
            Benutzer_umschreiben("PROJEKT", "PJuserfibu2", True)
            Benutzer_umschreiben("PROJEKT", "PJuserZF", True)
            Benutzer_umschreiben("PROJEKT", "PJuserZF2", True)
            Benutzer_umschreiben("PROJEKT", "PJuserMNG", True)
            Benutzer_umschreiben("PROJEKT", "PJuserPF1", True)
            Benutzer_umschreiben("PROJEKT", "PJuserPF2", True)
            Benutzer_umschreiben("PROJEKT", "PJsachb", True)
            Benutzer_umschreiben("PROJEKT_USR", "PJUbenutzer", True)

            Benutzer_umschreiben("MAENGEL", "MNGfu1", True)
            Benutzer_umschreiben("MAENGEL", "MNGfu2", True)
            Benutzer_umschreiben("MAENGEL", "MNGfu3", True)
            Benutzer_umschreiben("MAENGEL", "MNGfu4", True)
            Benutzer_umschreiben("MAENGEL", "MNGfu5", True)
            Benutzer_umschreiben("MAENGEL", "MNGfu6", True)
            Benutzer_umschreiben("MAENGEL", "MNGfu7", True)
            Benutzer_umschreiben("MAENGEL", "MNGfu8", True)
            Benutzer_umschreiben("MAENGEL", "MNGzustaendig", True)
            Benutzer_umschreiben("MAENGEL", "MNGfestgest_von", True)
            Benutzer_umschreiben("MAENGEL", "MNGgemeldet_von", True)
            Benutzer_umschreiben("MAENGEL", "MNGweiterv", True)
            Benutzer_umschreiben("MAENGEL", "MNGabnahme_von", True)
            Benutzer_umschreiben("MAENGEL", "MNGvszust", True)
            Me.Cursor = Cursors.Default
            MsgBox("Benutzer " & txtUSRbenutzer.Value & " konnte nicht in " & txtNEUbenutzer.Value & " geändert werden", MsgBoxStyle.Critical, "Benutzer umschreiben")
            ' The caller sees the same "exit" code here as after cmdExit_Click.
            VELLENIA.syKonstanten.gCmdRC = "exit"
Fertig:
            Me.Cursor = Cursors.Default
            ' "ok" is reported only by the successful path; a rollback reports "exit".
            ' Disposing the parent closes the hosting container together with this control.
            Me.Parent.Dispose()

        Catch ex As Exception
            ' Inside Try, Err is filled from the caught exception. Because Me.Parent.Dispose is
            ' skipped on this path, the dialog stays open.
            MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in Benutzer_cmdOK_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Cancelling reports "exit" and closes the hosting container without touching the database.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' Builds "UPDATE table SET field = ? WHERE field = ?" from the literal names supplied by
    ''' cmdOK_Click and passes both names as positional parameters. OleDb binds ? markers by order,
    ''' not by the @ names, so the first value added is the SET value and the second is the WHERE
    ''' value. Example: with old name MAIER and new name MUELLER, the forward call sets MUELLER
    ''' where MAIER, and nReverse = True sets MAIER where MUELLER.
    ''' </summary>
    Private Function Benutzer_umschreiben(ByVal nTable As String, ByVal nField As String, Optional ByVal nReverse As Boolean = False) As Boolean
        Dim cmdn As OleDb.OleDbCommand
        Dim sTxt As String
        ' Appending "" turns a Nothing value into an empty string before CStr.
        Dim nAlt As String = CStr(txtUSRbenutzer.Value & "")
        Dim nNeu As String = CStr(txtNEUbenutzer.Value & "")
        sTxt = "UPDATE " & nTable & " SET " & nField & " = ? WHERE " & nField & " = ?"
        GBO.A_BO.PelvetorLog(sTxt, "RENAME")
        cmdn = New OleDb.OleDbCommand(sTxt, VELLENIA.syKonstanten.gCnn)
        If nReverse = False Then
            cmdn.Parameters.AddWithValue("@neu", nNeu)
            cmdn.Parameters.AddWithValue("@alt", nAlt)
        Else
            cmdn.Parameters.AddWithValue("@neu", nAlt)
            cmdn.Parameters.AddWithValue("@alt", nNeu)
        End If
        Try
            ' The helper's Boolean alone decides success. An exception thrown inside it propagates
            ' to cmdOK_Click's Catch after Finally has run.
            If VELLENIA.syFunktionen.OleCommand(cmdn, nTable) = False Then
                Return False
            End If

            Return True
        Finally
            ' Disposal sits in Finally so the command is released on both returns and on
            ' exceptions.
            cmdn.Dispose()
        End Try
    End Function
End Class
