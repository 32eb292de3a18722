''' <summary>
''' Handles sign-on to a company: the caller calls Firma_SignOn_show to fill the user and company
''' fields, and cmdOK_Click then opens the company database, checks the password and the license,
''' and compares the schema version with a template database. On success it copies company data into
''' VELLENIA.syKonstanten, fills the public Erg fields and sets gCmdRC to "ok". The exit button sets
''' "exit" instead. Both buttons dispose the parent container, so the caller reads gCmdRC and the
''' Erg fields once it is gone.
''' </summary>
Public Class Firma_SignOn

    ''' <summary>
    ''' The Erg fields are only set at the end of a successful OK path; after a failed or cancelled
    ''' sign-on they keep whatever values they had before.
    ''' </summary>
    Public ErgUser As String
    Public ErgFirma As Long
    Public ErgFirmenname As String
    Public ErgPathDB As String
    Public ErgPathDokVorl As String
    Public ErgPathDokAbl As String
    Public ErgLayoutReset As String
    Public ErgStyle As String

    ''' <summary>
    ''' Prefills the user name and loads the company list, preselecting the company whose value
    ''' equals xFirma; any error goes to a message box instead of being raised.
    ''' </summary>
    Public Sub Firma_SignOn_show(ByVal xUser As String, ByVal xFirma As Long)
        On Error GoTo L0
        TxtXXXuser.Text = xUser
        TxtXXXfirma.DataSource = GBO.A_BO.LadeFirmen()
        TxtXXXfirma.Value = xFirma
        TxtXXXpassword.Focus()
        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in Firma_SignOn_show")
    End Sub
    ''' <summary>
    ''' Copies the shared appearance objects from the global constants onto the header, the tab
    ''' control and the bottom group.
    ''' </summary>
    Private Sub Firma_SignOn_colors()
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
        Try
            ' Without a selected company there is no key to read, so the dialog stays open.
            If TxtXXXfirma.SelectedItem Is Nothing Then
                TxtXXXfirma.Focus()
                MsgBox("Firma wurde nicht ausgewählt", MsgBoxStyle.OkOnly, "Anmelden")
                Exit Sub
            End If

            Dim oFirma As New GBO.FIRMA
            oFirma = oFirma.Read_FIRMA(CLng(TxtXXXfirma.SelectedItem.DataValue))

            Dim CONNmdb As New VELLENIA.dbConnection
            ' FIRsql "A" means a file database at FIRdir_db plus "\Pelvetor.mdb"; any other value
            ' uses FIRdir_db directly as the database, on server FIRsqlsvr.
            If oFirma.FIRsql = "A" Then
                VELLENIA.syKonstanten.gDB = oFirma.FIRdir_db & "\" & "Pelvetor.mdb"
                VELLENIA.syKonstanten.gSQLserver = ""
                CONNmdb.Connect(VELLENIA.syKonstanten.gDB, "A")
            Else
                VELLENIA.syKonstanten.gDB = oFirma.FIRdir_db
                VELLENIA.syKonstanten.gSQLserver = oFirma.FIRsqlsvr
                CONNmdb.Connect(VELLENIA.syKonstanten.gDB, "S")
            End If
            ' Success is read from the shared gCnn, not from Connect. The regex removes the
            ' password value before the string is shown, e.g. "Data Source=x;Password=abc;User
            ' ID=u" becomes "Data Source=x;;User ID=u".
            If VELLENIA.syKonstanten.gCnn.State <> System.Data.ConnectionState.Open Then
                MessageBox.Show("Datenbank »Pelvetor« konnte nicht geöffnet werden" & vbNewLine & vbNewLine & "ConnectionString:" & System.Text.RegularExpressions.Regex.Replace(VELLENIA.syKonstanten.gCnn.ConnectionString, "Password=[^;]*", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase), _
                                "Datenbankfehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' rC "0" means OK and "1" to "3" are rejections; any other value is taken as the name
            ' of the machine that already holds a session for this user.
            VELLENIA.syKonstanten.rC = GBO.A_BO.ChkPassword(TxtXXXuser.Text, TxtXXXpassword.Text)
            If VELLENIA.syKonstanten.rC = "1" Then  'invalider User
                CONNmdb.DisConnect()
                TxtXXXuser.Focus()
                MsgBox("Benutzer ist ungültig", MsgBoxStyle.OkOnly, "Anmelden")
                Exit Sub
            ElseIf VELLENIA.syKonstanten.rC = "2" Then  'invalides Paßwort
                CONNmdb.DisConnect()
                TxtXXXpassword.Focus()
                MsgBox("Kennwort ist ungültig", MsgBoxStyle.OkOnly, "Anmelden")
                Exit Sub
            ElseIf VELLENIA.syKonstanten.rC = "3" Then  'User inaktiv
                CONNmdb.DisConnect()
                TxtXXXuser.Focus()
                MsgBox("Benutzer ist inaktiviert", MsgBoxStyle.OkOnly, "Anmelden")
                Exit Sub
            ElseIf VELLENIA.syKonstanten.rC <> "0" Then  'User ist bereits auf einem anderen Rechner angemeldet > Session fortsetzen ?
                TxtXXXuser.Focus()
                If MsgBox("Benutzer " & TxtXXXuser.Text & " ist bereits auf " & VELLENIA.syKonstanten.rC.ToUpper & " angemeldet - " & vbNewLine & "Diese Sitzung beenden und Anmeldung fortsetzen?", MsgBoxStyle.YesNo, "Anmelden") = MsgBoxResult.No Then
                    CONNmdb.DisConnect()
                    Exit Sub
                End If
            End If

            'Lizenzüberprüfung
            If (Not VELLENIA.syKonstanten.gLicDemo) And (Not VELLENIA.syKonstanten.gLicUnlimited) Then     '----- wenn Demo ODER unlimited gibt KeinPrüfung  
                Dim oLizBENUTZER As New GBO.BENUTZER
                oLizBENUTZER = oLizBENUTZER.Read_BENUTZER(TxtXXXuser.Text, False)
                Dim Lizenzerrmsg As String
                'Lizenzprüfung-User
                Dim Lizenz As New Lizenzschlüssel(TxtXXXuser.Text)
                Lizenz.LizenzClient_Read(oLizBENUTZER.USRlickey, VELLENIA.syKonstanten.gLicServer, TxtXXXuser.Text)  'Read prüft auf LicServer
                ' If the first key is invalid ("01") or licensed for another server ("04"), a
                ' non-empty second key is read, and its LicRC replaces the first result.
                If ((Lizenz.LicRC = "01") Or (Lizenz.LicRC = "04")) Then
                    If oLizBENUTZER.USRlickey2 <> "" Then Lizenz.LizenzClient_Read(oLizBENUTZER.USRlickey2, VELLENIA.syKonstanten.gLicServer, TxtXXXuser.Text)  'Read prüft auf LicServer
                End If
                ' Only "00" and "03" are accepted as valid license results.
                If (Lizenz.LicRC <> "00") And (Lizenz.LicRC <> "03") Then
                    If Lizenz.LicRC = "01" Then Lizenzerrmsg = "Der Lizenzschlüssel für diesen Benutzer ist ungültig."
                    If Lizenz.LicRC = "02" Then Lizenzerrmsg = "Die Demolizenz ist abgelaufen."
                    If Lizenz.LicRC = "04" Then Lizenzerrmsg = "Der Benutzer ist für einen anderen Server lizenziert."
                    If Lizenz.LicRC = "99" Then Lizenzerrmsg = "Fehler beim Auslesen der Lizenzinformationen."
                    If MessageBox.Show(Lizenzerrmsg & vbNewLine & vbNewLine & "Wollen Sie jetzt einen Lizenzschlüssel eingeben?",
                                "Lizenzprüfung-Benutzer", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.No Then
                        CONNmdb.DisConnect()
                        Exit Sub
                    End If
                    ' The dialog lets the user enter a key; LicRC is read again after the dialog
                    ' closes and is checked once more.
                    Lizenz.ShowDialog()
                    Lizenz.Dispose()
                    If (Lizenz.LicRC <> "00") And (Lizenz.LicRC <> "03") Then
                        CONNmdb.DisConnect()
                        Exit Sub
                    End If
                End If
            End If

            ' The template database holds the target schema version that the company database is
            ' compared against.
            Dim CONNtemplate As New VELLENIA.dbConnectionTemplate
            CONNtemplate.Connect(VELLENIA.syKonstanten.gDBtemplate)
            If VELLENIA.syKonstanten.gCnnTemplate.State <> System.Data.ConnectionState.Open Then
                MessageBox.Show("Datenbank " & VELLENIA.syKonstanten.gDBtemplate & " kann nicht geöffnet werden" & vbNewLine & vbNewLine & "ConnectionString:" & System.Text.RegularExpressions.Regex.Replace(VELLENIA.syKonstanten.gCnnTemplate.ConnectionString, "Password=[^;]*", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase), _
                                "FIRMA SignOn", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                CONNmdb.DisConnect()
                Exit Sub
            End If
            Dim DB_Version, Template_Version As New GBO.PGMUPDATE
            DB_Version = DB_Version.Read_PGMUPDATE_Version(VELLENIA.syKonstanten.gCnn)
            Template_Version = Template_Version.Read_PGMUPDATE_Version(VELLENIA.syKonstanten.gCnnTemplate)
            ' A higher UPDfield1 in the template calls for a database update. After the update the
            ' method returns without signing in, so the user has to sign on again.
            If Template_Version.UPDfield1 > DB_Version.UPDfield1 Then
                If MsgBox("Es muss ein Datenbank-Update durchgeführt werden !" & vbNewLine & vbNewLine & _
                          "Bitte Programm Pelvetor Update ausführen" & vbNewLine & vbNewLine & _
                          "Soll das Update-Programm jetzt ausgeführt werden?", _
                          MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Pelvetor") = MsgBoxResult.No Then CONNmdb.DisConnect() : CONNtemplate.DisConnect() : Exit Sub
                ' A file database must be reopened exclusively for the update. The loop repeats
                ' while the user chooses Retry and leaves on Cancel; rC is reused here for the
                ' dialog result.
                If oFirma.FIRsql = "A" Then
                    While True
                        CONNmdb.DisConnect()
                        CONNmdb.ConnectExclusive(VELLENIA.syKonstanten.gDB)
                        If VELLENIA.syKonstanten.gCnn.State <> System.Data.ConnectionState.Open Then
                            VELLENIA.syKonstanten.rC = MessageBox.Show("Es ist ein Datenbank-Update erforderlich !" & vbNewLine & vbNewLine & _
                                                                  "Dieses kann jedoch kann nur ausgeführt werden, " & vbNewLine & _
                                                                  "wenn alle Pelvetor-Anwendungen geschlossen sind.", _
                                                                  "Datenbankfehler", MessageBoxButtons.RetryCancel, MessageBoxIcon.Exclamation)
                            If VELLENIA.syKonstanten.rC = System.Windows.Forms.DialogResult.Retry Then
                                Continue While
                            End If
                            Exit Sub
                        Else
                            Exit While
                        End If
                    End While
                End If

                'Database Update
                VELLENIA.syKonstanten.gFilePath = oFirma.FIRdir_dokabl
                Dim Update As New GBO.Update_DB(CONNmdb, CONNtemplate, DB_Version.UPDversion, DB_Version.UPDfield1, Template_Version.UPDfield1, Template_Version.UPDfield2, oFirma.FIRsql)
                Update.ShowDialog()
                Update.Dispose()

                CONNmdb.DisConnect()
                CONNtemplate.DisConnect()

                Exit Sub
            ElseIf Template_Version.UPDversion > DB_Version.UPDversion Then
                Dim oPGMUPDATEListe As New GBO.PGMUPDATEListe
                oPGMUPDATEListe.Load_PGMUPDATE_Liste_NEU("WHERE UPDart = 'L' and UPDversion > '" & Replace(DB_Version.UPDversion, "'", "''") & "'")
                For i = 1 To oPGMUPDATEListe.Count_PGMUPDATE
                    Dim oPGMUPDATE As New GBO.PGMUPDATE
                    oPGMUPDATE = oPGMUPDATEListe.Get_PGMUPDATE(i)
                    oPGMUPDATE.Insert_PGMUPDATE(oPGMUPDATE)
                Next
                ' A stored version longer than four characters is treated as empty. For example,
                ' "2.10" is kept and "2.10.5" becomes "".
                If Len(DB_Version.UPDversion) > 4 Then DB_Version.UPDversion = ""              '-------- if initialization /update-files
                Dim sql As String
                ' Users with an empty USRreset get the previous version, which later becomes
                ' ErgLayoutReset. The If() sends an empty string when the version is Nothing.
                sql = "UPDATE BENUTZER SET USRreset = ? WHERE USRreset = ''"
                Dim cmd As New OleDb.OleDbCommand(sql, VELLENIA.syKonstanten.gCnn)
                cmd.Parameters.AddWithValue("USRreset", If(DB_Version.UPDversion, ""))
                cmd.ExecuteNonQuery()

                ' Storing the template version means this block runs only once per version.
                DB_Version.Update_PGMUPDATE_Version(Template_Version.UPDversion)
            End If
            CONNtemplate.DisConnect()

            Dim oBENUTZER As New GBO.BENUTZER
            oBENUTZER = oBENUTZER.Read_BENUTZER(TxtXXXuser.Text, True)

            ' Failures while stamping the login are swallowed, so they never block the sign-on.
            ' The login text is cut to 128 characters.
            Try
                oBENUTZER.USRlastlogin = Now
                oBENUTZER.USRlogindata = Environment.UserDomainName & " | " & Environment.MachineName & " | " & Environment.UserName & "  |  " & Now.ToShortDateString & " | " & Now.ToShortTimeString
                If oBENUTZER.USRlogindata.Length > 128 Then oBENUTZER.USRlogindata = oBENUTZER.USRlogindata.Substring(0, 128)
                oBENUTZER.Update_BENUTZER_login(oBENUTZER)
            Catch ex As Exception
            End Try

            VELLENIA.syFunktionen.WriteToEventLog(oBENUTZER.USRlogindata, "Pelvetor", EventLogEntryType.Information, "Application")

            VELLENIA.syKonstanten.gFirma1 = oFirma.FIRname1
            VELLENIA.syKonstanten.gFirma2 = oFirma.FIRname2
            ' Postcode and city are trimmed and joined, then trimmed again, so an empty postcode
            ' with city "Wien" gives "Wien" and not " Wien".
            VELLENIA.syKonstanten.gFirmaPlzOrt = Trim(Trim(oFirma.FIRplz) & " " & Trim(oFirma.FIRort))
            VELLENIA.syKonstanten.gFirmaLand = oFirma.FIRland
            VELLENIA.syKonstanten.gFirmaUid = oFirma.FIRuidnr

            ' These values, together with gCmdRC, are what the caller gets back after the parent
            ' is disposed.
            ErgUser = Trim(TxtXXXuser.Text)
            ErgFirma = CLng(TxtXXXfirma.SelectedItem.DataValue)
            ErgFirmenname = Trim(oFirma.FIRname1)
            ErgPathDB = oFirma.FIRdir_db
            ErgPathDokVorl = oFirma.FIRdir_dokvl
            ErgPathDokAbl = oFirma.FIRdir_dokabl
            ErgLayoutReset = oBENUTZER.USRreset
            ErgStyle = oBENUTZER.USRstyle

            VELLENIA.syKonstanten.gWinUser = ErgUser

            GBO.A_BO.PelvetorLog("Log-In  |  " & oBENUTZER.USRlogindata, "")

            ' "ok" tells the caller that sign-on finished; disposing the parent closes the sign-on
            ' UI.
            VELLENIA.syKonstanten.gCmdRC = "ok"
            Me.Parent.Dispose()

        Catch ex As Exception
            ' Any exception shows its full text, and the dialog stays open for another try.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in Firma_SignOn_cmdOK_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the sign-on: "exit" tells the caller that no login happened, and the Erg fields stay
    ''' unset.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExit.Click
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

End Class
