' Saves, closes and performs the button actions of a user control that edits one stored document
' record. On save it checks the input, copies a newly chosen file into the shared file store and,
' for a project document that has just been released, can stamp a QR code onto the PDF. It then
' works out which web and cloud changes apply, writes the record, and updates web attachments, any
' replaced previous version, the cloud XML, the change log and the project or unit link table. The
' handlers talk to their caller through the shared `syKonstanten.gCmdRC` and the `Erg*` fields,
' and the next/prev buttons reuse the save path.
Imports Infragistics.Win
Imports System.IO
Imports System.Xml.Serialization
Imports GBO
Imports VELLENIA
Imports VELLENIA.Systemfunktionen

Partial Public Class MIVILOR_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Validation messages are collected in `xMessage`, and focus moves only to the first invalid
    ''' field, since `Len` of the still-empty string is 0 only before the first message. Every `Exit
    ''' Sub` before the insert or update leaves the dialog open with nothing saved.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim xMessage As String
        Dim rSTupdate As GBO.MIVILOR = New GBO.MIVILOR
        Dim lFileCopy As String
        Dim lCloud As Long = 0
        Dim lWeb As Long = 0
        Dim rSTalt As New GBO.MIVILOR
        Try
            If Len(TxtSTtitel.Text) = 0 Then
                If Len(xMessage) = 0 Then TxtSTtitel.Focus()
                xMessage = xMessage & "- Eingabe erforderlich" & vbCrLf
            End If
            If Me.Tag = "NEU" Then
                If Len(TxtSTfileorig.Text) = 0 Then
                    If Len(xMessage) = 0 Then TxtSTfileorig.Focus()
                    xMessage = xMessage & "- Eingabe erforderlich" & vbCrLf
                Else
                    If Not syFunktionen.FileExists(TxtSTfileorig.Text) Then
                        If Len(xMessage) = 0 Then TxtSTfileorig.Focus()
                        xMessage = xMessage & "- Datei nicht gefunden" & vbCrLf
                    End If
                End If
            End If

            If lBereich = "PJ" Then
                ' The class code text must have at least three characters because later code reads
                ' its second and third characters with `Substring(1, 1)` and `Substring(2, 1)`.
                If GBO.A_BO.LadeCodebezeichnung_2("DOKUMENTKLASSE", txtSTklasse.SelectedItem.DataValue, "A").Length < 3 Then
                    xMessage = xMessage & "- Definition Dokumentklasse unvollständig (Codetabelle)" & vbCrLf
                End If
            End If

            If Len(xMessage) > 0 Then
                xMessage = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf _
                & xMessage
                MsgBox(xMessage, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
                Exit Sub
            End If
            If Me.Tag = "UPD" Then
                ' For an update the stored record is loaded first, so its old values can be
                ' compared with the form to detect web and cloud changes.
                rSTupdate = rSTupdate.Read_MIVILOR(TxtSTstoreid.Value)
            End If

            '... Dateiname, Dateityp ermitteln
            If Me.Tag = "NEU" Then
                ' A generated file name is used only if none was typed, and the original file's
                ' extension is appended if missing. For example, an original named `Plan.PDF`
                ' gives file type `PDF` and a stored name ending in `.PDF`.
                If TxtSTfilename.Text.Length = 0 Then TxtSTfilename.Text = syFunktionen.CreateFileName(lProjektnr, 0, TxtSTstoreid.Value, lBereich, TxtSTtitel.Value)
                Dim xFilename As New FileInfo(TxtSTfileorig.Text)
                TxtSTfiletype.Text = xFilename.Extension.TrimStart("."c)
                If Not TxtSTfilename.Text.EndsWith(xFilename.Extension) Then TxtSTfilename.Text = TxtSTfilename.Text & xFilename.Extension

                lFileCopy = syKonstanten.gFilePath & TxtSTfilename.Value
                FileCopy(TxtSTfileorig.Text, lFileCopy)
            End If

            '... CLOUD --------------------------------------------------------------
            If syKonstanten.gPgmIP > 0 And (lBereich = "TO" Or lBereich = "PJ") Then
                ' `lWeb` is 1 for a new record with web checked, or for an update whose web flag
                ' differs from the stored one; the web attachment step later inserts or deletes
                ' according to the checkbox.
                If (Me.Tag = "NEU" And ChkSTweb.Checked = True) _
                Or (Me.Tag = "UPD" And rSTupdate.STweb <> ChkSTweb.Checked) Then
                    lWeb = 1
                End If
            End If
            If lBereich = "PJ" Then
                '------------------------------------------------------------------
                '... Sichtbarkeit QR-Code
                If Programmoptionen.PARPC1.x1 = "2" Then
                    'Weboberfläche, Cloud und Dateityp PDF (QR-Code anbringen)
                    If GBO.A_BO.LadeCodebezeichnung_2("DOKUMENTKLASSE", txtSTklasse.SelectedItem.DataValue, "A").Substring(2, 1) = "J" _
                    And TxtSTfiletype.Text.ToLower = "pdf" _
                    And cmdDocFreigabeClicked Then
                        ' The stored file is checked for use by another process before it is
                        ' stamped, and a file in use cancels the whole save.
                        If syFunktionen.IsFileInUse(syFunktionen.xFilePath(syKonstanten.gFilePath & TxtSTfilename.Text)) Then
                            MsgBox("Datei wird derzeit verwendet", MsgBoxStyle.OkOnly, Me.ParentForm.Text)
                            Exit Sub
                        End If

                        Dim xQRcode2Pdf As New QRcode2pdf
                        Try
                            Me.Cursor = Cursors.WaitCursor
                            ' The QR routine reports through the shared `gCmdRC`. If it is not
                            ' "ok", the preview dialog is shown so the user can confirm, and a
                            ' result that is still not "ok" aborts the save before anything is
                            ' written.
                            xQRcode2Pdf.QRcode2pdf_Show(syFunktionen.xFilePath(syKonstanten.gFilePath & TxtSTfilename.Text),
                                                     syKonstanten.gTempPath & "\" & TxtSTstoreid.Value & "." & TxtSTfiletype.Text,
                                                     syKonstanten.gTempPath & "\" & TxtSTstoreid.Value & ".png",
                                                     Programmoptionen.PARPC1.x5 & "/" & rPJ.PJprojektnr & "/" & TxtSTstoreid.Value & ".html",
                                                     Programmoptionen.PARPC2.z1.ToString,
                                                     Programmoptionen.PARPC1.z1, Programmoptionen.PARPC1.z2)
                        Catch ex As Exception
                            Me.Cursor = Cursors.Default
                            xQRcode2Pdf.Dispose()
                            MsgBox(ex.ToString, MsgBoxStyle.Critical, "QR-Code anbringen")
                            Exit Sub
                        End Try
                        Me.Cursor = Cursors.Default

                        '... Ausgabe Preview
                        If syKonstanten.gCmdRC <> "ok" Then
                            xQRcode2Pdf.TopMost = True
                            xQRcode2Pdf.ShowDialog()
                        End If
                        xQRcode2Pdf.Dispose()

                        '... Abbruch
                        If syKonstanten.gCmdRC <> "ok" Then Exit Sub
                    End If
                End If
                '------------------------------------------------------------------
                '... Cloud festlegen 
                If Programmoptionen.PARPC1.x1 > "0" And (ChkSTcloud.Visible Or GBO.A_BO.LadeCodebezeichnung_2("DOKUMENTKLASSE", txtSTklasse.SelectedItem.DataValue, "A").Substring(2, 1) = "J") Then
                    ' Later checks overwrite earlier ones, so the last matching change wins. For
                    ' example, a document already in the cloud whose title and release user both
                    ' changed ends with `lCloud` = 7.
                    If Me.Tag = "UPD" Then
                        'Änderungen
                        If rSTupdate.STcloud = 0 And ChkSTcloud.Checked = True Then lCloud = 1
                        If rSTupdate.STcloud <> 0 And ChkSTcloud.Checked = False Then lCloud = 2
                        If rSTupdate.STinaktiv = 0 And ChkSTinaktiv.Checked = True Then lCloud = 3
                        If rSTupdate.STinaktiv <> 0 And ChkSTinaktiv.Checked = False Then lCloud = 4
                        ' Title, class and folder changes count only when the document was already
                        ' in the cloud and stays there.
                        If rSTupdate.STcloud <> 0 And ChkSTcloud.Checked = True Then  'Änderung nur beobachten, wenn bereits in Cloud
                            If rSTupdate.STtitel <> TxtSTtitel.Text Then lCloud = 5
                            If rSTupdate.STklasse <> txtSTklasse.SelectedItem.DataValue Then lCloud = 6
                            If rSTupdate.STflrid <> txtSTflr.SelectedItem.DataValue Then lCloud = 8
                        End If
                        If rSTupdate.STfreiusr <> txtSTfreiusr.Value Then lCloud = 7
                    End If

                    If Me.Tag = "NEU" Then
                        If ChkSTcloud.CheckState = CheckState.Checked Then lCloud = 1
                        If txtSTfreiusr.Text <> "" Then lCloud = 1      'Freigabe -> Cloud
                    End If

                    ' The clone is taken before the form values are copied into `rSTupdate`, so
                    ' `CreateXmlForCloud` receives the old and new states. For a new record it is
                    ' a clone of the blank object.
                    If lCloud > 0 Then rSTalt = rSTupdate.Clone()
                End If
            End If

            '... Hauptdatei 
            If txtSTklasse.SelectedItem Is Nothing Then rSTupdate.STklasse = Nothing Else rSTupdate.STklasse = txtSTklasse.SelectedItem.DataValue

            rSTupdate.STflrid = txtSTflr.SelectedItem.DataValue

            rSTupdate.STstoreid = TxtSTstoreid.Value
            rSTupdate.SThnr = CLng(TxtSThnr.Value)
            rSTupdate.STtitel = TxtSTtitel.Value
            rSTupdate.STdescription = TxtSTdescription.Value
            rSTupdate.STdatum = CDate(TxtSTdatum.Value)

            rSTupdate.STfileorig = TxtSTfileorig.Value
            rSTupdate.STfilename = TxtSTfilename.Value
            rSTupdate.STfilesize = TxtSTfilesize.Value
            rSTupdate.STfiletype = TxtSTfiletype.Value

            ' The hash is left-padded with spaces to 32 characters.
            rSTupdate.SThash = TxtSThash.Text.PadLeft(32)
            rSTupdate.STrevision = TxtSTrevision.Value
            rSTupdate.STcheckout = ChkSTcheckout.Checked
            rSTupdate.STstoremode = TxtSTstoremode.Value
            rSTupdate.STinaktiv = ChkSTinaktiv.CheckState
            rSTupdate.STweb = ChkSTweb.Checked
            rSTupdate.STcloud = ChkSTcloud.Checked
            ' A non-zero `lReplace` means this record supersedes an older version, so it is linked
            ' back to that version's store id.
            If lReplace > 0 Then rSTupdate.STprev = lReplace
            rSTupdate.STloek = TxtSTloek.Value
            rSTupdate.STfreiusr = txtSTfreiusr.Value
            rSTupdate.STfreidat = CDate(txtSTfreidat.Value)

            If Me.Tag = "NEU" Then
                If rSTupdate.Insert_MIVILOR(rSTupdate) = False Then Exit Sub
            Else
                rSTupdate.STaeda = CDate(txtSTaeda.Text)
                If rSTupdate.Update_MIVILOR(rSTupdate) = False Then Exit Sub
            End If
            '---------------------------------------------------------------------------------
            'Web-Anhang verarbeiten (Ist-Soll /Neu/Aenderung)
            '---------------------------------------------------------------------------------
            If lWeb = 1 Then
                ' The attachment is keyed by area "D", project number, unit number and store id;
                ' the same key is used to delete it.
                Dim rWA As New GBO.WWW_ANHANG
                With rWA
                    .WAbereich = "D" 'Dokument
                    .WAprojektnr = lKeylong
                    .WAeinheitennr = lKeystring
                    .WAstoreid = rSTupdate.STstoreid
                    .WAsort = 0
                    .WAtext = rSTupdate.STtitel
                    If ChkSTweb.Checked = True Then
                        .Insert_WWW_ANHANG(rWA)
                    Else
                        .Delete_WWW_ANHANG(rWA)
                    End If

                End With
            End If
            '... wenn replace auszunehmende Version vorhanden, Satz sichern
            If lReplace > 0 Then
                Dim rSTvor As New GBO.MIVILOR
                ' The superseded version loses its web flag and attachment, points forward to the
                ' new store id and is marked inactive. It is then sent to the cloud XML with no
                ' old state if it was in the cloud or had been released.
                rSTvor = rSTvor.Read_MIVILOR(lReplace)
                '... Webanhang deaktivieren
                If syKonstanten.gPgmIP > 0 And rSTvor.STweb = True Then
                    'Anhang löschen
                    Dim rWA As New GBO.WWW_ANHANG
                    With rWA
                        .WAbereich = "D" 'Dokument
                        .WAprojektnr = lKeylong
                        .WAeinheitennr = lKeystring
                        .WAstoreid = lReplace
                        .Delete_WWW_ANHANG(rWA)
                    End With
                End If
                '... Vorversion updaten
                rSTvor.STweb = 0
                rSTvor.STnext = TxtSTstoreid.Value
                rSTvor.STinaktiv = True
                rSTvor.Update_MIVILOR(rSTvor)

                If Programmoptionen.PARPC1.x1 > "0" Then
                    If rSTvor.STcloud <> 0 Or rSTvor.STfreiusr <> "" Then CreateXmlForCloud(Nothing, rSTvor)
                End If

            End If

            '... Cloud-Änderung
            If lCloud > 0 Then
                CreateXmlForCloud(rSTalt, rSTupdate)
            End If

            '... Mail bei freigabe
            If rPJ.PJmailQR <> "0" And lCloud > 0 Then
                'Änderung speichern
                Dim rCLD As New GBO.CLOUD
                rCLD.CLDid = A_BO.GetNewRecordID("CLD")
                rCLD.CLDstoreid = TxtSTstoreid.Value
                rCLD.CLDprojektnr = rPJ.PJprojektnr
                If lCloud = 1 Then rCLD.CLDtext = "neu"
                If lCloud = 2 Then rCLD.CLDtext = "entfernt"
                If lCloud = 3 Then rCLD.CLDtext = "deaktiviert"
                If lCloud = 4 Then rCLD.CLDtext = "aktiviert"
                If lCloud = 5 Then rCLD.CLDtext = "Titel geändert"
                If lCloud = 6 Then rCLD.CLDtext = "Klasse geändert"
                If lCloud = 7 Then rCLD.CLDtext = "freigegeben"
                If lCloud = 8 Then rCLD.CLDtext = "Ordner geändert"
                If lReplace > 0 Then rCLD.CLDtext = "Neue Version"
                If cmdDocFreigabeKommentar <> "" Then rCLD.CLDtext = cmdDocFreigabeKommentar
                rCLD.CLDuser = syKonstanten.gWinUser
                rCLD.CLDdate = Now
                rCLD.CLDstatus = "1"

                rCLD.Insert_CLOUD(rCLD)
            End If

            ' Only new records get a link row, in the project or the unit table according to the
            ' area; other areas get none.
            If Me.Tag = "NEU" Then
                Select Case lBereich
                    Case "PJ"
                        Dim rDoc As New GBO.DOK_PJ
                        rDoc.DPJstoreid = rSTupdate.STstoreid
                        rDoc.DPJprojektnr = lKeylong
                        If rDoc.Insert_DOK_PJ(rDoc) = False Then Exit Sub

                    Case "TO"
                        Dim rDoc As New GBO.DOK_TOP
                        rDoc.DTOstoreid = rSTupdate.STstoreid
                        rDoc.DTOprojektnr = lKeylong
                        rDoc.DTOeinheitennr = lKeystring
                        If rDoc.Insert_DOK_TOP(rDoc) = False Then Exit Sub
                End Select
            End If
            ErgFilename = TxtSTfilename.Text
            ErgFileOrig = TxtSTfileorig.Text
            ErgFileType = TxtSTfiletype.Text
            ' Only a sender whose Tag is "ok" resets `ErgStoreid` and sets `gCmdRC` to "ok".
            ' Otherwise the values already set by next or prev stay in place for the caller.
            If sender.tag = "ok" Then
                ErgStoreid = 0
                syKonstanten.gCmdRC = "ok"
            End If
            ' Disposing the parent container closes the host of this control. This happens only
            ' after every write above succeeded.
            Me.Parent.Dispose()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in MIVILOR_cmdOK_Click")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Cancelling clears the result fields and sets `gCmdRC` to "exit` so the caller can tell it
    ''' apart from a save.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ErgFilename = ""
        ErgFileOrig = ""
        ErgFileType = ""
        syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    Private Sub cmdPLTprint_Click(sender As Object, e As EventArgs) Handles cmdPLTprint.Click
        If Programmoptionen.PARPLT.x1 = "" Then
            MsgBox("Befehl für Plot nicht definiert. (Programmoptionen)", MsgBoxStyle.Information, "Datei plotten")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Dim lPath As String = Systemfunktionen.GetWinDir()
        Dim lParam As String = Trim(Replace(Programmoptionen.PARPLT.x2, "%1", "'" & syKonstanten.gFilePath & TxtSTfilename.Value & "'"))
        lParam = Replace(lParam, "'", Chr(34))
        ' The plot program is started without waiting, so the cursor is reset right away.
        syFunktionen.ShellandNoWait(Trim(lPath) & Trim(Programmoptionen.PARPLT.x1), lParam)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdDocEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDocEdit.Click
        ' For an existing record the copy in the file store is opened. For a new record, which has
        ' no stored copy yet, the original selected file is opened instead.
        If Me.Tag = "UPD" And Len(TxtSTfilename.Text) > 0 Then
            If syFunktionen.FileExists(syKonstanten.gFilePath & TxtSTfilename.Text) Then
                Dim xFilename As String
                Dim xFileDir As String
                xFileDir = syKonstanten.gFilePath & TxtSTfilename.Text
                xFilename = "VIEW"
                syFunktionen.P_OpenFile(xFileDir, xFilename)
            Else
                MsgBox("Datei » " & syFunktionen.xFilePath(syKonstanten.gFilePath & TxtSTfilename.Text) & " « nicht vorhanden !", MsgBoxStyle.OkOnly, "Schwerer Dateifehler")
            End If
        End If
        If Me.Tag = "NEU" And Len(TxtSTfileorig.Text) > 0 Then
            If syFunktionen.FileExists(TxtSTfileorig.Text) Then
                Dim xFilename As String
                Dim xFileDir As String
                xFileDir = TxtSTfileorig.Text
                xFilename = "VIEW"
                syFunktionen.P_OpenFile(xFileDir, xFilename)
                TxtSTfileorig.Text = xFileDir
            Else
                MsgBox("Datei » " & TxtSTfileorig.Text & " « kann nicht geöffnet werden !", MsgBoxStyle.OkOnly, "Schwerer Dateifehler")
            End If
        End If
    End Sub

    ''' <summary>
    ''' A document can be released only once; a filled release user blocks any further release.
    ''' </summary>
    Private Sub cmdDocFreigabe_Click(sender As Object, e As EventArgs) Handles cmdDocFreigabe.Click
        If txtSTfreiusr.Text <> "" Then
            MsgBox("Freigabe ist bereits erfolgt.", MsgBoxStyle.Information, "Dokument freigeben")
            Exit Sub
        End If

        ' Mail setting "2" asks for a release comment in a separate dialog, and an "exit" result
        ' cancels. Any other setting only asks for confirmation and clears the comment.
        If (rPJ.PJmailQR) = "2" Then
            Me.ParentForm.TopMost = False
            Dim xFreigabe As New Mivilor_DTL_Freigabe_show(TxtSTstoreid.Value)
            If syKonstanten.gCmdRC = "exit" Then Exit Sub
            cmdDocFreigabeKommentar = xFreigabe.xKommentar
        Else
            If MsgBox("Dokument endgültig freigeben?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Dokument freigeben") = MsgBoxResult.Cancel Then Exit Sub
            cmdDocFreigabeKommentar = ""
        End If
        ' The release user and time are only set on the form here. They are saved when OK writes
        ' the record.
        txtSTfreiusr.Text = syKonstanten.gWinUser
        txtSTfreidat.Value = Now
        cmdDocFreigabe.Text = "Freigabe erfolgt:" & vbNewLine & txtSTfreiusr.Text & vbNewLine & txtSTfreidat.Value.ToShortDateString & " " & txtSTfreidat.Value.ToShortTimeString

        'In Cloud bringen für Freigabe auf Web
        If A_BO.LadeCodebezeichnung_2("DOKUMENTKLASSE", txtSTklasse.SelectedItem.DataValue, "A").Substring(1, 1) = "J" Then ChkSTcloud.Checked = True

        'Anbringen QR-Code beim Speichern
        cmdDocFreigabeClicked = True

    End Sub

    Private Sub cmdDocFreigabe_Click_ALT(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' The shared return code and the next version's store id are set before the save runs, so
    ''' after closing the caller can open that version.
    ''' </summary>
    Private Sub cmdNext_Click(sender As Object, e As EventArgs) Handles cmdNext.Click
        syKonstanten.gCmdRC = "next"
        ErgStoreid = mRec.STnext
        cmdOK_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Same as next, using the previous version's store id.
    ''' </summary>
    Private Sub cmdPrev_Click(sender As Object, e As EventArgs) Handles cmdPrev.Click
        syKonstanten.gCmdRC = "prev"
        ErgStoreid = mRec.STprev
        cmdOK_Click(sender, e)
    End Sub

End Class
