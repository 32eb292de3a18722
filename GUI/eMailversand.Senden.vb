' Handles the command buttons, F4 pickers, project-field events and grid layouts of a mail-sending
' user control. cmdOK checks the project, unit and template choice. It then builds recipient
' strings from the To, CC and BCC tables, collects attachments and copy-address numbers, and fills
' the subject, classification values and the MSGparms object. Finally it hands off either to
' syFunktionen.EmailSend or to syFunktionen.SendEmail, the latter with an HTML body built from the
' user's signature. OK and Exit both record the outcome in gCmdRC and dispose the parent
' container. Fields such as lSubject, lAnrede, lGFnummer and lMSGparms are shared state that cmdOK
' both reads and writes.
Imports System.IO
Imports MsgKit
Imports MsgReader
Imports Vintasoft.Imaging
Imports Infragistics
Imports GBO
Imports VELLENIA
Imports VELLENIA.syKonstanten

Partial Public Class eMailversand
    Inherits System.Windows.Forms.UserControl

#Region "Member Variables"
#End Region


    ''' <summary>
    ''' Works in two passes: hard input errors are gathered and abort the send, then recipients are
    ''' collected and missing addresses only produce a warning the user may accept.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Dim mErrmsg As String
        Dim mMangelIDref As Long
        Dim mMailTo As String
        Dim mMailCC As String
        Dim mMailBCC As String
        Dim mKopieList As String
        Dim mLfdn As Long
        Dim mI As Long
        Dim mUnreadmail As String
        Dim mSignatur As String
        Dim mBody As String
        Dim mPJ As New PROJEKT
        Dim mEH As New TOPS

        Try
            If txtProjektnr.Value <> 0 Then
                txtPJNAME.Text = ""
                mPJ = mPJ.Read_PROJEKT(txtProjektnr.Value)
                If Not mPJ Is Nothing Then
                    txtPJNAME.Text = mPJ.PJname
                Else
                    ' Only the first invalid field gets focus; once mErrmsg holds text, later
                    ' checks append without moving focus.
                    If Len(mErrmsg) = 0 Then txtProjektnr.Focus()
                    mErrmsg = mErrmsg & "- Projektnummer ungültig" & vbNewLine

                End If
            End If
            If txtEinheitennr.Text <> "" Then
                ' An empty unit text skips the lookup and leaves mEH as the new TOPS instance;
                ' only a failed lookup returns Nothing.
                mEH = mEH.Read_TOPS(txtProjektnr.Value, txtEinheitennr.Value, "")
                If mEH Is Nothing Then
                    If Len(mErrmsg) = 0 Then txtEinheitennr.Focus()
                    mErrmsg = mErrmsg & "- Einheit ist ungültig" & vbNewLine
                End If
            End If
            If TabControl.ActiveTab.Key = "Vorlagen" Then
                If UltraGrid6.ActiveRow Is Nothing Then mErrmsg = mErrmsg & "- keine Vorlage ausgewählt" & vbNewLine
            End If

            If Len(mErrmsg) > 0 Then
                mErrmsg = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & mErrmsg
                MsgBox(mErrmsg, , Me.ParentForm.Text)
                Exit Sub
            End If
            ' ftemp holds the attachment paths passed on to whichever send routine runs.
            Dim ftemp As New ArrayList
            For mLfdn = 0 To dTO.Rows.Count - 1
                If syFunktionen.CheckDBNull(dTO.Rows(mLfdn).Item("eMail"), enumObjectType.Text) <> "" Then
                    If mMailTo = "" Then
                        mMailTo = "'" & dTO.Rows(mLfdn).Item("Suchbegriff").replace(",", "") & "' (" & dTO.Rows(mLfdn).Item("eMail") & ")"
                        ' mMangelIDref keeps the ADNR of the first To row that has an address; it
                        ' feeds the salutation lookup and both send calls.
                        mMangelIDref = dTO.Rows(mLfdn).Item("ADNR")
                    Else
                        mMailTo = Trim(mMailTo) & "; '" & dTO.Rows(mLfdn).Item("Suchbegriff").replace(",", "") & "' (" & dTO.Rows(mLfdn).Item("eMail") & ")"
                    End If
                    ' With gTSTupdate set, each To recipient that has an address gets its status
                    ' date refreshed before the mail is sent.
                    If gTSTupdate Then
                        A_BO.TOP_STATUS_RefreshDate(txtProjektnr.Value, dTO.Rows(mLfdn).Item("ADNR"))
                    End If
                Else
                    mErrmsg = mErrmsg & vbNewLine & "- " & dTO.Rows(mLfdn).Item("Suchbegriff")
                End If
            Next
            ' A personal salutation is derived only when exactly one To row exists; otherwise
            ' lAnrede keeps whatever value it already had.
            If dTO.Rows.Count = 1 Then
                Dim myAdr As New Adresse_aufbereitet(mMangelIDref, "P", False, True)
                lAnrede = myAdr.aaAnredeP
            End If
            ' CC and BCC use the same "'Name' (address)" format but record no ADNR.
            For mLfdn = 0 To dCC.Rows.Count - 1
                If syFunktionen.CheckDBNull(dCC.Rows(mLfdn).Item("eMail"), enumObjectType.Text) <> "" Then
                    If mMailCC = "" Then
                        mMailCC = "'" & dCC.Rows(mLfdn).Item("Suchbegriff").replace(",", "") & "' (" & dCC.Rows(mLfdn).Item("eMail") & ")"
                    Else
                        mMailCC = Trim(mMailCC) & "; '" & dCC.Rows(mLfdn).Item("Suchbegriff").replace(",", "") & "' (" & dCC.Rows(mLfdn).Item("eMail") & ")"
                    End If
                Else
                    mErrmsg = mErrmsg & vbNewLine & "- " & dCC.Rows(mLfdn).Item("Suchbegriff")
                End If
            Next
            For mLfdn = 0 To dBCC.Rows.Count - 1
                If syFunktionen.CheckDBNull(dBCC.Rows(mLfdn).Item("eMail"), enumObjectType.Text) <> "" Then
                    If mMailBCC = "" Then
                        mMailBCC = "'" & dBCC.Rows(mLfdn).Item("Suchbegriff").replace(",", "") & "' (" & dBCC.Rows(mLfdn).Item("eMail") & ")"
                    Else
                        mMailBCC = Trim(mMailBCC) & "; '" & dBCC.Rows(mLfdn).Item("Suchbegriff").replace(",", "") & "' (" & dBCC.Rows(mLfdn).Item("eMail") & ")"
                    End If
                Else
                    mErrmsg = mErrmsg & vbNewLine & "- " & dBCC.Rows(mLfdn).Item("Suchbegriff")
                End If
            Next
            For mLfdn = 0 To dATT.Rows.Count - 1
                ' A .msg file becomes the message to forward (mUnreadmail) only when
                ' gMsgfileForward is on and it is the sole attachment; any other file, including a
                ' .msg among several, goes into ftemp. EndsWith here is case-sensitive, so ".MSG"
                ' lands in ftemp.
                If dATT.Rows(mLfdn).Item("File").endswith(".msg") And gMsgfileForward And dATT.Rows.Count = 1 Then
                    mUnreadmail = dATT.Rows(mLfdn).Item("File")
                Else
                    ftemp.Add(dATT.Rows(mLfdn).Item("File"))
                End If
            Next
            ' Copy recipients are joined by ADNR with a bare ";", e.g. "12;34".
            For mLfdn = 0 To dKOP.Rows.Count - 1
                If mKopieList = "" Then
                    mKopieList = dKOP.Rows(mLfdn).Item("ADNR")
                Else
                    mKopieList = Trim(mKopieList) & ";" & dKOP.Rows(mLfdn).Item("ADNR")
                End If
            Next

            ' OK continues with the contacts that do have addresses; Cancel abandons the whole
            ' send.
            If Len(mErrmsg) > 0 Then
                mErrmsg = "Folgende Kontakte haben keine Mailadresse:" & vbNewLine & mErrmsg & vbNewLine
                rC = MsgBox(mErrmsg, vbOKCancel, Me.ParentForm.Text)
                If rC = vbCancel Then Exit Sub
            End If

            ' A default subject is built only when lSubject is still empty: "B" uses the project
            ' name, "K" the project code, "N" leaves it empty. Example: name "Neubau" and unit 7
            ' give "Neubau - Top 7".
            Select Case gMailsubject
                Case "B"
                    If lSubject = "" Then
                        lSubject = txtPJNAME.Text
                        If txtEinheitennr.Value <> "" Then lSubject = lSubject & " - Top " & txtEinheitennr.Text
                    End If
                Case "K"
                    If lSubject = "" Then
                        lSubject = PROJEKT.GetF_PJkurzzeichen(txtProjektnr.Value)
                        If txtEinheitennr.Value <> "" Then lSubject = lSubject & " - Top " & txtEinheitennr.Text
                    End If
                Case "N"
            End Select

            ' These combos must have a selection, since SelectedItem is read without a Nothing
            ' check.
            lVertraulich = txtGFvertraulich.SelectedItem.DataValue
            lKategorie = txtKategorie.SelectedItem.DataValue
            lGFklasse = txtGFklasse.SelectedItem.DataValue
            ' A new MSGparms gets project and unit data; an existing one only has its project name
            ' and code refreshed, so its unit fields stay as they were.
            If lMSGparms Is Nothing Then
                lMSGparms = New MSGparms
                lMSGparms.Projektnr = txtProjektnr.Value
                lMSGparms.Projektbezeichnung = txtPJNAME.Text
                lMSGparms.Projektcode = mPJ.PJkurzzeichen
                If txtEinheitennr.Text <> "" And Not mEH Is Nothing Then
                    lMSGparms.Einheit1 = txtEinheitennr.Value
                    lMSGparms.Einheit1Art = A_BO.LadeCodebezeichnung("EINHEITENART", mEH.TOPeinheitenart, "A")
                End If
            Else
                lMSGparms.Projektbezeichnung = txtPJNAME.Text
                lMSGparms.Projektcode = mPJ.PJkurzzeichen
            End If

            ' A non-empty lControlFlag routes to EmailSend, which receives no body or signature;
            ' only the other branch builds them.
            If lControlFlag <> "" Then
                syFunktionen.EmailSend(lControlFlag, True, lObject, lGFnummer, txtProjektnr.Value, txtEinheitennr.Value, lSubject, lGFklasse, lKategorie, lVertraulich, lAnrede, mMangelIDref, mMailTo, mMailCC, mMailBCC, ftemp, mKopieList, mUnreadmail)
            Else
                mSignatur = A_BO.gUSR.USRmailsig
                ' If USRmailsig names an existing file, SigFileRead builds the body, and the
                ' salutation is passed only for a single To row. Otherwise the setting is inline
                ' text whose newlines become <br>, wrapped in HTML with gMailFont and
                ' gMailFontSize.
                If dTO.Rows.Count = 1 Then
                    If syFunktionen.FileExists(mSignatur) Then
                        mBody = syFunktionen.SigFileRead(mSignatur, lAnrede)
                    Else
                        If Len(mSignatur) > 0 Then mSignatur = mSignatur.Replace(vbNewLine, "<br>")
                        mBody = "<HTML><BODY><FONT face=" & syKonstanten.gMailFont & "><p style=""margin-bottom:0pt; margin-top:0pt; font-size:" & syKonstanten.gMailFontSize & "pt;"">" & lAnrede & "<br><nbsp><br><nbsp>" & mSignatur & "</p></FONT></BODY></HTML>"
                    End If
                Else
                    If syFunktionen.FileExists(mSignatur) Then
                        mBody = syFunktionen.SigFileRead(mSignatur, "")
                    Else
                        If Len(mSignatur) > 0 Then mSignatur = mSignatur.Replace(vbNewLine, "<br>")
                        mBody = "<HTML><BODY><FONT face=" & syKonstanten.gMailFont & "><p style=""margin-bottom:0pt; margin-top:0pt; font-size:" & syKonstanten.gMailFontSize & "pt;""><br><nbsp><br><nbsp>" & mSignatur & "</p></FONT></BODY></HTML>"
                    End If
                End If

                ' The stored template file in gDokPath is used if it exists; otherwise the user
                ' picks a .msg file. The grid's zero-based ListIndex is shifted by one for
                ' Get_GFALL_VORLAGE.
                If TabControl.ActiveTab.Key = "Vorlagen" Then
                    Dim myGFVL As New GFALL_VORLAGE
                    myGFVL = mGFVliste.Get_GFALL_VORLAGE(UltraGrid6.ActiveRow.ListIndex + 1)

                    If myGFVL._GVAvorlagedok <> "" And syFunktionen.FileExists(gDokPath & "\" & myGFVL._GVAvorlagedok) Then
                        lMSGvorlage = gDokPath & "\" & myGFVL._GVAvorlagedok
                    Else
                        Dim myDialog As New OpenFileDialog()
                        myDialog.Title = "Bitte E-Mail-Vorlage auswählen"
                        myDialog.Filter = "Nachrichtendateien|*.msg"

                        If myGFVL._GVAvorlagedok <> "" Then myDialog.InitialDirectory = gDokPath & "\" & myGFVL._GVAvorlagedok
                        rC = myDialog.ShowDialog()
                        ' DialogResult.Cancel and vbCancel share the value 2, so a cancelled
                        ' dialog ends the handler without sending.
                        If rC = vbCancel Then Exit Sub
                        If Not myDialog.FileName.EndsWith(".msg", StringComparison.OrdinalIgnoreCase) Then
                            Cursor = Cursors.Default
                            MessageBox.Show("Ausgewählte Datei ist keine Outlook-Nachrichtendatei", "Geschäftsfall durchführen", MessageBoxButtons.OK)
                            Exit Sub
                        End If
                        lMSGvorlage = myDialog.FileName
                    End If
                End If

                syFunktionen.SendEmail(txtProjektnr.Value, lKategorie, lGFnummer, mMangelIDref, mMailTo, mMailCC, mMailBCC, lSubject, mBody, ftemp, lMangelId, mUnreadmail, lVertraulich, True, mKopieList, lGFklasse, lMSGvorlage, lAnrede, mSignatur, txtEinheitennr.Value, lMSGparms)

            End If
            ' gCmdRC becomes "ok" only when every step above ran without an exception.
            gCmdRC = "ok"

            ' Disposing the parent closes the hosting window, and this control with it.
            Me.Parent.Dispose()
        Catch ex As Exception
            ' Any exception is shown in full and leaves the window open, with gCmdRC unchanged.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in eMailversand_cmdOK_Click")
        End Try
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' Marks a cancel for the caller, then closes the host window without sending.
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    Private Sub cmdWVcreate_Click(sender As Object, e As EventArgs) Handles cmdWVcreate.Click
        Dim mLfd As Integer
        Dim myBetreff As String
        Dim myBegruendung As String
        ' A business-case number is allocated first when none exists, so the follow-up is tied to
        ' the same lGFnummer that a later send uses.
        If lGFnummer = 0 Then lGFnummer = A_BO.GetNewRecordID("GF")
        Dim myGFVListe As New GFALL_VTLListe
        myGFVListe.Load_GFALL_VTL_Liste_kurz(" TOP 2 ", "WHERE GFVgfnummer = " & lGFnummer & " ORDER BY GFVkopie DESC", False)

        mLfd = 0
        myBetreff = lSubject

        Dim myWVarg As New WIEDERVORLAGE_Args(Nothing)
        Dim myWVFenster As New FormWindow
        Dim myWVDtl As New WIEDERVORLAGE_DTL

        ' The follow-up is due seven days from now, assigned to gWinUser and titled with the
        ' current lSubject, which may still be empty before OK was pressed.
        myWVDtl.WIEDERVORLAGE_DTL_show("", myWVarg, "G", gWinUser, DateAdd(DateInterval.Day, 7, Now), myBetreff, myBegruendung, lGFnummer, 0, txtProjektnr.Value, "", mLfd, 0, Nothing)

        myWVFenster.Controls.Add(myWVDtl)
        myWVFenster.Text = "   Wiedervorlage"
        ' Modal: the dialog window is disposed only after the user closes it.
        myWVFenster.ShowDialog()
        myWVFenster.Dispose()
    End Sub

    ''' <summary>
    ''' F4 opens the picker of whichever field has focus. The key is then passed on to the base
    ''' processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        If (keyData = Keys.F4) Then
            If txtProjektnr.Focused Then txtProjektnr_EditorButtonClick("", Nothing)
            If txtEinheitennr.Focused Then txtEinheitennr_EditorButtonClick("", Nothing)
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub txtProjektnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtProjektnr.EditorButtonClick
        ' The mouse position is stored globally before the picker is created; the picker's
        ' constructor yields the result read right after.
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim PJSfenster As New Projekt_SEL_PJname_show
        ' A result of 0 means nothing was picked, and the field keeps its value.
        If PJSfenster.ErgPJprojektnr <> 0 Then
            txtProjektnr.Value = PJSfenster.ErgPJprojektnr
            txtPJNAME.Text = PJSfenster.ErgPJname
        End If
    End Sub

    Private Sub txtEinheitennr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtEinheitennr.EditorButtonClick

        ' A unit can only be picked within a project, so the project picker is offered first and
        ' the handler stops if the number is still 0.
        If txtProjektnr.Value = 0 Then
            txtProjektnr_EditorButtonClick(Nothing, Nothing)
            If txtProjektnr.Value = 0 Then
                MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Einheit auswählen")
                Exit Sub
            End If
        End If
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim myTOPsel As New Top_SEL_TOPprojektnr_show(txtProjektnr.Value, "", "")
        ' Only an "ok" result changes the unit; any other result leaves the field as it was.
        If myTOPsel.ErgButton = "ok" Then
            txtEinheitennr.Value = myTOPsel.ErgTOPeinheitennr
        End If
    End Sub

    Private Sub txtBereich_ValueChanged(sender As Object, e As EventArgs) Handles txtBereich.ValueChanged
        ' Errors while reloading the templates are swallowed, so a failed reload leaves the
        ' previous list in place.
        Try
            Mailvorlagen_laden()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtProjektnr_Leave(sender As Object, e As EventArgs) Handles txtProjektnr.Leave
        ' Normalizes a typed "0" to the numeric 0 that the other handlers test for; the name is
        ' then looked up again from the text on every leave.
        If txtProjektnr.Text = "0" Then
            txtProjektnr.Value = 0
        End If
        txtPJNAME.Text = PROJEKT.GetF_PJname(txtProjektnr.Text)
    End Sub
    Private Sub txtProjektnr_GotFocus(sender As Object, e As EventArgs) Handles txtProjektnr.GotFocus
        txtProjektnr.SelectAll()
    End Sub


    Private Sub Ultragrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Ultragrid1.InitializeLayout
        ' Both paths use the control's Name, so Ultragrid1, 2 and 3 read the same layout file. The
        ' per-user file wins over the shared config file, and neither is required.
        Dim myLayoutfile As String = gPath & "\config\" & Me.Name & ".layout"
        Dim myUserLayoutfile As String = gUserApplPath & "\" & Me.Name & ".layout"

        If syFunktionen.FileExists(myUserLayoutfile) Then
            Ultragrid1.DisplayLayout.LoadFromXml(myUserLayoutfile)
        Else
            If syFunktionen.FileExists(myLayoutfile) Then
                Ultragrid1.DisplayLayout.LoadFromXml(myLayoutfile)
            End If
        End If

        ' Header and hot-track appearance are set after loading, so they override whatever the
        ' layout file contains.
        Ultragrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        Ultragrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow
    End Sub

    ''' <summary>
    ''' Same layout lookup as Ultragrid1: per-user file first, then shared config, then fixed
    ''' appearances.
    ''' </summary>
    Private Sub Ultragrid2_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Ultragrid2.InitializeLayout
        Dim myLayoutfile As String = gPath & "\config\" & Me.Name & ".layout"
        Dim myUserLayoutfile As String = gUserApplPath & "\" & Me.Name & ".layout"

        If syFunktionen.FileExists(myUserLayoutfile) Then
            Ultragrid2.DisplayLayout.LoadFromXml(myUserLayoutfile)
        Else
            If syFunktionen.FileExists(myLayoutfile) Then
                Ultragrid2.DisplayLayout.LoadFromXml(myLayoutfile)
            End If
        End If
        Ultragrid2.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        Ultragrid2.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow
    End Sub

    ''' <summary>
    ''' Same layout lookup as Ultragrid1, applied to the third grid.
    ''' </summary>
    Private Sub Ultragrid3_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Ultragrid3.InitializeLayout
        Dim myLayoutfile As String = gPath & "\config\" & Me.Name & ".layout"
        Dim myUserLayoutfile As String = gUserApplPath & "\" & Me.Name & ".layout"

        If syFunktionen.FileExists(myUserLayoutfile) Then
            Ultragrid3.DisplayLayout.LoadFromXml(myUserLayoutfile)
        Else
            If syFunktionen.FileExists(myLayoutfile) Then
                Ultragrid3.DisplayLayout.LoadFromXml(myLayoutfile)
            End If
        End If
        Ultragrid3.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        Ultragrid3.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow
    End Sub
End Class
