' Manages one attached PDF per record on this control: creating it through GBO.A_BO.Datei_laden,
' opening it, replacing or deleting it, taking PDFs dropped from Explorer or Outlook, and dragging
' the stored file back out as a file drop. The attachment's store ID lives in txtARKstoreid2 and
' is mirrored into ARKstoreid2 of the AR record read by txtARKarechnungsnr, so every create or
' delete writes both places. cmdARdoc_Click and New_Record share the same creation steps, and
' cmdARdoc_ersetzen_Click clears the ID before calling cmdARdoc_Click so that it takes the
' creation branch. The class also inserts Word files at bookmarks, fills placeholders in text
' blocks, builds an ER record from an AR record, and removes that ER link again.
Imports System.IO
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GBO

Partial Public Class AR_DTL_direkt
    Inherits System.Windows.Forms.UserControl

    'WORD

    Private Sub Word_Baustein(ByVal nBookmark As String, ByVal nFile As String)
        ' Word-Baustein in eine Bookmark einfügen
        Try
            ' An empty file name does nothing, so callers can pass an unset block without checking
            ' it first.
            If nFile = "" Then
            Else
                ' Bookmark verfügbar?
                If (WordDoc.Bookmarks.Exists(nBookmark)) Then

                    ' Baustein einsetzen
                    With WordApp.ActiveDocument.Bookmarks(nBookmark)
                        ' The existence check uses WordDoc but the insert goes through
                        ' WordApp.ActiveDocument, so both must be the same document when this
                        ' runs; the third InsertFile argument (ConfirmConversions = False)
                        ' suppresses Word's conversion prompt.
                        .Range.InsertFile(nFile, , False)
                    End With
                End If
            End If
        Catch ex As Exception
            ' Errors are shown per bookmark and swallowed, so the caller carries on after a failed
            ' insert.
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try

    End Sub

    ''' <summary>
    ''' Must run after all other Word work, because WordApp is Nothing afterwards.
    ''' </summary>
    Private Sub Word_Cleanup()
        ' Aufräumen: Verbindung zu Word-Anwendung trennen

        If IstGeladen = False Then
            ' Word is quit only when IstGeladen is False; otherwise it stays open and is made
            ' visible to the user.
            WordApp.Quit()
        Else
            WordApp.Visible = True
        End If

        WordApp = Nothing
        Me.Cursor = Cursors.Default

    End Sub

#Region "Dokumente"

    ''' <summary>
    ''' DirectCast throws if the event args are not Dokument_Anhänge_Args; the count only changes
    ''' the tab caption.
    ''' </summary>
    Sub Anlagen_Update(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dokument_Anhänge.Dokument_Anhänge_Click
        Dim tmpArgs As Dokument_Anhänge_Args = DirectCast(e, Dokument_Anhänge_Args)
        Dim xCount As Long = tmpArgs.MIVILOR_Count_Get

        ' A count of 3 gives "Anlagen (3)" and 0 gives plain "Anlagen"; a negative count matches
        ' neither branch and leaves the caption as it was.
        If xCount > 0 Then
            TabControl.Tabs("Anlagen").Text = "Anlagen" & " (" & CStr(xCount) & ")"
        End If

        If xCount = 0 Then
            TabControl.Tabs("Anlagen").Text = "Anlagen"
        End If
    End Sub

#Region "Dokumente"

    Private Sub cmdARdoc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdARdoc.Click

        Try
            Dim xSTORE As New GBO.MIVILOR
            Dim nstoreid As Long
            Dim nFname As String

            ' The name is built from the document number, txtSUBE1 and the project number, e.g. "R
            ' 12", "Ab:C", "P7" gives "AR_Anhang_R 12_Ab:C_P7", which the next lines turn into
            ' "AR_Anhang_R_12_Ab_C_P7".
            nFname = "AR_Anhang_" & txtARKarechnungsnr.Value & "_" & txtSUBE1.Text & "_" & txtARKprojektnr.Value
            ' Characters that are invalid in Windows file names are replaced by underscores or
            ' brackets, or dropped.
            nFname = nFname.Replace(" ", "_").Replace("/", "_").Replace("\", "_").Replace(":", "_").Replace("*", "")
            nFname = nFname.Replace("?", "").Replace("|", "_").Replace("<", "(").Replace(">", ")").Replace("'", "").Replace(",", "_")
            ' Each Replace handles non-overlapping pairs, so a run of n underscores shrinks to
            ' about n/2 per pass; five passes reduce runs of up to 32 to a single underscore (32,
            ' 16, 8, 4, 2, 1).
            nFname = nFname.Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace(" _ ", "_").Replace("  ", " ")

' Jump target for the retry below once a stale store ID has been cleared.
AR_Doc_einfügen:
            ' Zero means there is no attachment yet, so a new one is created; otherwise the
            ' existing one is opened.
            If txtARKstoreid2.Value = 0 Then
                nstoreid = GBO.A_BO.GetNewRecordID("ST")
                ' Same call as in New_Record, but with an empty last argument instead of a dropped
                ' file path.
                If GBO.A_BO.Datei_laden(txtARKprojektnr.Value, "AR", nstoreid, "", nFname, "") = True Then

                    ' On success the new ID goes into the field and into the AR record, so that
                    ' both agree.
                    txtARKstoreid2.Value = nstoreid
                    Dim rAR As New GBO.AR
                    rAR = rAR.Read_AR(txtARKarechnungsnr.Value)
                    If rAR IsNot Nothing Then
                        rAR.ARKstoreid2 = nstoreid
                        rAR.Update_AR_GF(rAR)
                    End If

                    ' cmdExit is disabled after an attachment change, as also happens in
                    ' New_Record and cmdERlinkDel_Click.
                    cmdExit.Enabled = False
                End If
            Else
                xSTORE = xSTORE.Read_MIVILOR(txtARKstoreid2.Value)
                If xSTORE IsNot Nothing Then
                    P_OpenFile(gFilePath & xSTORE.STfilename, "VIEW")

                Else
                    ' The stored ID points to no MIVILOR record, so it is cleared and creation is
                    ' retried; the jump runs at most once because the ID is now 0.
                    txtARKstoreid2.Value = 0
                    GoTo AR_Doc_einfügen
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdARdoc_click")
        End Try
    End Sub

    ''' <summary>
    ''' Replace means confirm, delete, clear the ID in both places, then reuse cmdARdoc_Click, which
    ''' now takes its creation branch; with no existing attachment it goes straight to creation.
    ''' </summary>
    Private Sub cmdARdoc_ersetzen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdARdoc_ersetzen.Click
        Try
            If txtARKstoreid2.Value <> 0 Then
                rC = MessageBox.Show("Bestehendes Dokument löschen und neu erstellen ?", "Ausgangsrechnung bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If rC = DialogResult.Yes Then
                    GBO.A_BO.miviLor_löschen(txtARKstoreid2.Value)
                    txtARKstoreid2.Value = 0

                    ' löschen bei AR
                    Dim rAR As New GBO.AR
                    rAR = rAR.Read_AR(txtARKarechnungsnr.Value)
                    If rAR IsNot Nothing Then
                        rAR.ARKstoreid2 = 0
                        rAR.Update_AR_GF(rAR)
                    End If

                Else
                    ' Declining leaves the attachment and both stored IDs untouched.
                    Exit Sub
                End If
            End If

            cmdARdoc_Click(sender, e)

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdARdoc_ersetzen")
        End Try
    End Sub

    ''' <summary>
    ''' Same deletion steps as cmdARdoc_ersetzen_Click, without creating a new document afterwards.
    ''' </summary>
    Private Sub cmdARdoc_delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdARdoc_delete.Click
        Try
            If txtARKstoreid2.Value <> 0 Then
                rC = MessageBox.Show("Bestehendes Dokument löschen ?", "Ausgangsrechnung bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If rC = DialogResult.Yes Then
                    GBO.A_BO.miviLor_löschen(txtARKstoreid2.Value)
                    txtARKstoreid2.Value = 0

                    ' löschen bei AR
                    Dim rAR As New GBO.AR
                    rAR = rAR.Read_AR(txtARKarechnungsnr.Value)
                    If rAR IsNot Nothing Then
                        rAR.ARKstoreid2 = 0
                        rAR.Update_AR_GF(rAR)
                    End If

                Else
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdARdoc_delete")
        End Try
    End Sub

    ''' <summary>
    ''' Any of the three format combinations allows a copy; any other source refuses the drop.
    ''' </summary>
    Private Sub cmdARdoc_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles cmdARdoc.DragEnter
        ' Quelldatei(en)

        ' von Explorer
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy

            ' von Outlook (1 Datei)
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") AndAlso e.Data.GetDataPresent("FileContents") Then
            e.Effect = DragDropEffects.Copy

            ' von Outlook (mehrere Dateien)
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") Then
            e.Effect = DragDropEffects.Copy


            ' Quelle unbekannt
        Else
            e.Effect = DragDropEffects.None

        End If

    End Sub

    Private Sub cmdARdoc_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles cmdARdoc.DragDrop
        Dim files() As String = Nothing

        ' Datei(en) einfügen
        Try
            ' von Explorer
            If e.Data.GetDataPresent(DataFormats.FileDrop, False) Then
                files = CType(e.Data.GetData(DataFormats.FileDrop), String())

                ' Files are stored one after another; the first non-PDF, or a False from
                ' New_Record, stops the loop, and files already stored stay stored. With two PDFs,
                ' the second reaches New_Record while an ID is already set, so the user is asked
                ' whether to delete the first.
                For Each f As String In files
                    If Not f.ToLower.EndsWith(".pdf") Then
                        MsgBox("Nur PDF-Dokumente sind unterstützt.", vbOKOnly, "DragDrop")
                        Exit For
                    Else
                        If Not New_Record(f) Then
                            Exit For
                        End If
                    End If
                Next

            ElseIf e.Data.GetDataPresent("FileGroupDescriptor") AndAlso e.Data.GetDataPresent("FileContents") Then

                'Get the items metadata
                Dim dat As IO.Stream = e.Data.GetData("FileGroupDescriptor")

                'Retrieve information about the file contained in the FileGroupDescriptor stream
                Dim fileGroupDescriptor(511) As Byte
                ' Only the first 512 bytes of the descriptor are read.
                dat.Read(fileGroupDescriptor, 0, 512)

                'Now to get the name, get bytes 76->length
                Dim name As New System.Text.StringBuilder("")
                ' The name is taken from byte 76 up to the first zero byte, each byte becoming one
                ' character with the same code.
                Dim i As Integer = 76
                While fileGroupDescriptor(i) <> 0
                    name.Append(Convert.ToChar(fileGroupDescriptor(i)))
                    i += 1
                End While
                dat.Close()

                ' GetFileName drops any path parts, so the file always lands in the temp folder
                ' under gUserApplPath.
                Dim strFilename As String = gUserApplPath & "\temp\" & IO.Path.GetFileName(name.ToString)
                Dim streamWrapper As IO.MemoryStream = e.Data.GetData("FileContents", True)

                ' Without file contents the drop ends silently.
                If streamWrapper Is Nothing Then
                    Return
                End If

                'Create a file stream and write the IStream into it
                Dim fileBytes(CInt(streamWrapper.Length - 1)) As Byte
                ' Rewinds first so that the whole stream is copied, whatever its current position.
                streamWrapper.Position = 0
                streamWrapper.Read(fileBytes, 0, CInt(streamWrapper.Length))

                ' Create an output stream and write the bytes to it
                Dim outstream As New IO.FileStream(strFilename, IO.FileMode.Create)
                outstream.Write(fileBytes, 0, fileBytes.Length)
                outstream.Close()

                Dim fi As New IO.FileInfo(strFilename)
                If fi.Exists Then
                    ' The PDF check runs on the saved name, so a non-PDF is written and then
                    ' removed again by the Delete below.
                    If Not strFilename.ToLower.EndsWith(".pdf") Then
                        MsgBox("Nur PDF-Dokumente sind unterstützt.", vbOKOnly, "DragDrop")
                    Else
                        If Not New_Record(strFilename) Then
                            Exit Sub
                        End If
                    End If
                    fi.Delete()
                Else
                    MsgBox("Fehler beim Erstellen der temp. Datei", vbOKOnly, "DragDrop")
                End If
            End If

        Catch ex As Exception
            MsgBox("Fehler beim Erstellen der temp. Datei: " & vbCrLf & vbCrLf & ex.ToString, vbOKOnly, "DragDrop")
        End Try


    End Sub

    ''' <summary>
    ''' Returns False when the dropped file already is the current attachment, when the user
    ''' declines replacing it, or on an exception; the drop loops stop on False.
    ''' </summary>
    Private Function New_Record(ByVal nFile As String) As Boolean
        Try
            Dim xSTORE As New GBO.MIVILOR
            Dim nstoreid As Long
            Dim nFname As String

            nFname = "AR_Anhang_" & txtARKarechnungsnr.Value & "_" & txtSUBE1.Text & "_" & txtARKprojektnr.Value
            nFname = nFname.Replace(" ", "_").Replace("/", "_").Replace("\", "_").Replace(":", "_").Replace("*", "")
            nFname = nFname.Replace("?", "").Replace("|", "_").Replace("<", "(").Replace(">", ")").Replace("'", "").Replace(",", "_")
            nFname = nFname.Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace(" _ ", "_").Replace("  ", " ")

AR_Doc_einfügen:
            If txtARKstoreid2.Value = 0 Then
                nstoreid = GBO.A_BO.GetNewRecordID("ST")

                If GBO.A_BO.Datei_laden(txtARKprojektnr.Value, "AR", nstoreid, "", nFname, nFile) = True Then

                    txtARKstoreid2.Value = nstoreid
                    Dim rAR As New GBO.AR
                    rAR = rAR.Read_AR(txtARKarechnungsnr.Value)
                    If rAR IsNot Nothing Then
                        rAR.ARKstoreid2 = nstoreid
                        rAR.Update_AR_GF(rAR)
                    End If

                    cmdExit.Enabled = False
                End If

            Else
                ' bestehendes Dokument ersetzen
                xSTORE = New GBO.MIVILOR
                xSTORE = xSTORE.Read_MIVILOR(txtARKstoreid2.Value)
                If xSTORE IsNot Nothing Then
                    ' Plain string equality with the full stored path, so the same file under a
                    ' different spelling of the path is not caught.
                    If nFile = gFilePath & xSTORE.STfilename Then
                        Return False
                    End If
                End If
                rC = MessageBox.Show("Bestehendes Dokument löschen ?", "Anhang bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If rC = DialogResult.Yes Then
                    ' Deletes through Delete_MIVILOR with an object carrying only the store ID,
                    ' not through A_BO.miviLor_löschen as the buttons do.
                    Dim swp As New MIVILOR
                    swp.STstoreid = txtARKstoreid2.Value
                    swp.Delete_MIVILOR(swp)
                    txtARKstoreid2.Value = 0

                    Dim rAR As New GBO.AR
                    rAR = rAR.Read_AR(txtARKarechnungsnr.Value)
                    If rAR IsNot Nothing Then
                        rAR.ARKstoreid2 = 0
                        rAR.Update_AR_GF(rAR)
                    End If

                    ' The ID is now 0, so the jump takes the creation branch and does not loop
                    ' again.
                    GoTo AR_Doc_einfügen
                Else
                    Return False
                End If
            End If

        Catch ex As Exception
            MsgBox("Fehler bei Drag&Drop" & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "New_Record")
            Return False
        End Try

        Return True
    End Function

    Private Sub cmdARdoc_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdARdoc.MouseDown
        ' Remembers the press so that MouseMove only starts a drag when the left button went down
        ' on this control.
        PrevMouse = e
    End Sub
    Private Sub cmdARdoc_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdARdoc.MouseMove

        If PrevMouse IsNot Nothing AndAlso PrevMouse.Button = Windows.Forms.MouseButtons.Left AndAlso e.Button = Windows.Forms.MouseButtons.Left Then


            Dim rSTORE As New GBO.MIVILOR
            Dim DoDrag As New System.Windows.Forms.DataObject
            Dim outarray As New System.Collections.ArrayList

            ' sender.Name is late bound; "cmdExecute" selects the record under txtARKstoreid
            ' instead of txtARKstoreid2.
            Select Case sender.Name
                Case "cmdARdoc"
                    rSTORE = rSTORE.Read_MIVILOR(txtARKstoreid2.Value)
                Case "cmdExecute"
                    rSTORE = rSTORE.Read_MIVILOR(txtARKstoreid.Value)
            End Select


            If rSTORE IsNot Nothing Then
                ' The drag is offered only when the stored file exists under gFilePath.
                If FileExists(gFilePath & rSTORE.STfilename) Then
                    OutDrag = True
                    outarray.Add(xFilePath(gFilePath & rSTORE.STfilename))
                End If

                If OutDrag Then
                    ' A FileDrop string array lets targets such as Explorer copy the file.
                    DoDrag.SetData(DataFormats.FileDrop, CType(outarray.ToArray(GetType(String)), String()))
                    cmdARdoc.DoDragDrop(DoDrag, DragDropEffects.Copy)
                    ' DoDragDrop blocks until the drag ends, so the flag is reset only after the
                    ' drop has finished.
                    OutDrag = False
                End If
            End If

        End If
    End Sub

#End Region

    ''' <summary>
    ''' Address placeholders are filled only when xMV is set, and project placeholders always, so
    ''' rPJ must not be Nothing. With xMV Nothing, "#Projektnummer#-#Ort#" becomes e.g. "P7-#Ort#".
    ''' Replace is case-sensitive.
    ''' </summary>
    Private Function Aufbereiten_Textbaustein(ByVal nText As String) As String

        If xMV IsNot Nothing Then

            nText = nText.Replace("#Strasse#", xMV.xStrasse)
            nText = nText.Replace("#PLZ#", xMV.xPlz)
            nText = nText.Replace("#Ort#", xMV.xOrt)
            nText = nText.Replace("#Top#", xMV.xTop1)
            nText = nText.Replace("#TopTG#", xMV.xTop2)

            nText = nText.Replace("#Einheitenart#", xMV.xTop1art)

        End If

        nText = nText.Replace("#Projektnummer#", rPJ.PJprojektnr)
        nText = nText.Replace("#Projektcode#", rPJ.PJkurzzeichen)
        nText = nText.Replace("#Projekt#", rPJ.PJname)

        Return nText
    End Function

#End Region


    Private Function Weiterverrechnung_erstellen(ByVal rAR As GBO.AR) As Long
        ' Weiterverrechnung erstellen

        Dim rER As New GBO.ER
        Dim nFaktor As Long


        ' Vertragsart "G" keeps the signs; any other value negates the amounts, e.g. ARKnetto 100
        ' becomes ERnetto -100 and the type becomes "GS" instead of "ER".
        nFaktor = IIf(rAR.ARKvertragsart = "G", 1, -1)

        With rER
            .ERprojektnr = rAR.ARKprojektnr
            .ERwvnr = 0
            ' The position number is assigned before the insert and returned by this function.
            .ERposnr = GBO.A_BO.ER_GetPosnr(0)
            .ERrechnungsart = IIf(rAR.ARKvertragsart = "G", "ER", "GS")

            ' Baulos is optional, but the next two combos must have a selection, or
            ' SelectedItem.DataValue throws.
            If xxxERbaulos.SelectedItem Is Nothing Then Else .ERbaulos = xxxERbaulos.SelectedItem.DataValue
            .ERgewgruppe = xxxERgewgruppe.SelectedItem.DataValue
            .ERgewerknr = xxxERgewerknr.SelectedItem.DataValue
            .ERwcode = rPJ.PJwcd

            .ERadnr = rAR.ARKadnr
            .ERdatum = rAR.ARKdatum
            .ERerechnungsnr = rAR.ARKbelegnummer
            .ERarknr = rAR.ARKarechnungsnr

            .ERnetto = rAR.ARKnetto * nFaktor
            .ERust = rAR.ARKmwst * nFaktor
            .ERbrutto = rAR.ARKbrutto * nFaktor
            ' All seven amount sets start as copies of the signed first set.
            .ERnetto2 = .ERnetto
            .ERust2 = .ERust
            .ERbrutto2 = .ERbrutto
            .ERnetto3 = .ERnetto
            .ERust3 = .ERust
            .ERbrutto3 = .ERbrutto
            .ERnetto4 = .ERnetto
            .ERust4 = .ERust
            .ERbrutto4 = .ERbrutto
            .ERnetto5 = .ERnetto
            .ERust5 = .ERust
            .ERbrutto5 = .ERbrutto
            .ERnetto6 = .ERnetto
            .ERust6 = .ERust
            .ERbrutto6 = .ERbrutto
            .ERnetto7 = .ERnetto
            .ERust7 = .ERust
            .ERbrutto7 = .ERbrutto

            .ERfaellig = rAR.ARKfaellig
            ' Payment and discount start at zero; checking and accounting are stamped with the
            ' current Windows user and today's date.
            .Erbezahlt = 0
            .ERskonto2 = 0.0
            .ERskontotage1 = 0
            .ERskontotage2 = 0
            .ERfbUser2 = gWinUser
            .ERfbDatum2 = Now.Date
            .ERgeprueft = gWinUser
            .ERgeprueftam = Now.Date
            .ERfbUser = rPJ.PJuserfibu

            ' The first link set is zeroed, and the second points back to the AR record's gf
            ' number, position and ARKstoreid (not ARKstoreid2).
            .ERgfnummer = 0
            .ERgfnrpos = 0
            .ERstoreid = 0

            .ERgfnummer2 = rAR.ARKgfnummer
            .ERgfnrpos2 = rAR.ARKgfnrpos
            .ERstoreid2 = rAR.ARKstoreid

            .EReindat = rAR.ARKdatum
            .ERbuchmon = rAR.ARKdatum
            .ERbemerkung = rAR.ARKlzr

            ' Insert_ER is called on rER with itself as the argument.
            .Insert_ER(rER)

        End With

        Return rER.ERposnr

    End Function

    Private Sub cmdERlinkDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdERlinkDel.Click
        Dim rER As New GBO.ER

        ' The ER is looked up by (0, ARKernr), deleted, and then the link is cleared both in the
        ' field and in mRec.
        rER = rER.Read_ER(0, mRec.ARKernr)
        rER.Delete_ER(rER)
        txtARKernr.Value = 0
        mRec.ARKernr = 0


        xxxERbaulos.SelectedItem = Nothing
        xxxERgewgruppe.SelectedItem = Nothing
        xxxERgewerknr.SelectedItem = Nothing

        ' The combos are enabled again with their default appearance, so a new link can be chosen.
        xxxERbaulos.Enabled = True
        xxxERbaulos.Appearance = Nothing
        xxxERgewgruppe.Enabled = True
        xxxERgewgruppe.Appearance = Nothing
        xxxERgewerknr.Enabled = True
        xxxERgewerknr.Appearance = Nothing

        cmdERlinkDel.Visible = False
        cmdExit.Enabled = False
        ' Requires the control to sit on a form, since ParentForm is used directly; the close box
        ' is removed together with cmdExit.
        Me.ParentForm.ControlBox = False

        MsgBox("Verknüpfung zu Kostenübersicht wurde aufgehoben")
    End Sub

End Class
