' Links a single attachment document to the invoice shown in this control, with buttons to open or
' create it, replace it, delete it, or copy one of the contract's documents into it. Dropped PDF
' files, whether from the file system or from an email as a file descriptor plus contents, are
' stored through New_Record. Dragging the button out of the control hands the stored file to the
' drop target. The linked store ID lives in txtARKstoreid2 and is written back into the invoice
' record through Read_AR and Update_AR_GF whenever it is set or cleared, so field and record stay
' in step. cmdExit is disabled after each successful store.
Imports VELLENIA

Partial Public Class AR_DTL
    Inherits System.Windows.Forms.UserControl

#Region "Browser"
    ' ##############################################################################
    ' ##############################################################################
    '        Menu für Dokumente
    ' ##############################################################################
    ' ##############################################################################
    Private Sub cmdARdoc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdARdoc.Click
        Dim cSt_Liste As GBO.MIVILOR
        Dim cStid As Long
        Dim nFile As String

        Try
            cSt_Liste = New GBO.MIVILOR

            ' The file name joins the invoice number, the txtSUBE1 text and the project number,
            ' then swaps characters not allowed in file names. For example, invoice 1234, text
            ' "A/B C" and project 7 give "AR_Anhang_1234_A_B_C_7".
            nFile = "AR_Anhang_" & txtARKarechnungsnr.Value & "_" & txtSUBE1.Text & "_" & txtARKprojektnr.Value
            nFile = nFile.Replace(" ", "_").Replace("/", "_").Replace("\", "_").Replace(":", "_").Replace("*", "")
            nFile = nFile.Replace("?", "").Replace("|", "_").Replace("<", "(").Replace(">", ")").Replace("'", "").Replace(",", "_")
            ' Each Replace("__", "_") pass roughly halves a run of underscores, so five passes
            ' reduce any run of up to 32 underscores to a single one.
            nFile = nFile.Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace(" _ ", "_").Replace("  ", " ")

            ' The loop only repeats when the stored ID points to a record that can no longer be
            ' read. The ID is then cleared, and the next pass takes the create branch; every other
            ' path leaves through Exit Do.
            Do
                If txtARKstoreid2.Value = 0 Then
                    ' A fresh ID is reserved before loading. Here the source argument is empty,
                    ' whereas cmdARdoc_vertrag_Click and New_Record pass a full source path.
                    cStid = GBO.A_BO.GetNewRecordID("ST")
                    If GBO.A_BO.Datei_laden(CLng(txtARKprojektnr.Value), "AR", cStid, "", nFile, "") Then
                        ' Only on success is the new ID written to the field and to a freshly read
                        ' invoice record. On failure the reserved ID stays unlinked, but the loop
                        ' still exits.
                        txtARKstoreid2.Value = cStid
                        Dim cRG As GBO.AR = New GBO.AR
                        cRG = cRG.Read_AR(txtARKarechnungsnr.Value)
                        If cRG IsNot Nothing Then
                            cRG.ARKstoreid2 = cStid
                            cRG.Update_AR_GF(cRG)
                        End If
                        cmdExit.Enabled = False
                    End If
                    Exit Do
                Else
                    ' With an existing link, the stored file name is resolved against gFilePath
                    ' and opened for viewing.
                    cSt_Liste = cSt_Liste.Read_MIVILOR(txtARKstoreid2.Value)
                    If cSt_Liste IsNot Nothing Then
                        syFunktionen.P_OpenFile(syKonstanten.gFilePath & cSt_Liste.STfilename, "VIEW")
                        Exit Do
                    Else
                        ' A missing record clears the stale link so the next loop pass creates a
                        ' new document.
                        txtARKstoreid2.Value = 0
                    End If
                End If
            Loop

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdARdoc_click")
        End Try

    End Sub

    ''' <summary>
    ''' Replacing asks for confirmation only when a link exists, and "No" aborts everything. After
    ''' deleting, it relies on cmdARdoc_Click seeing a zero ID and creating a new document. Without
    ''' a link it goes straight to creation.
    ''' </summary>
    Private Sub cmdARdoc_ersetzen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdARdoc_ersetzen.Click

        Try
            If txtARKstoreid2.Value <> 0 Then
                syKonstanten.rC = MessageBox.Show("Bestehendes Dokument löschen und neu erstellen ?", "Ausgangsrechnung bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If syKonstanten.rC = vbYes Then
                    ' The stored document is removed first, then the field is cleared, and then
                    ' the invoice is re-read by number so its ID is reset too.
                    GBO.A_BO.miviLor_löschen(txtARKstoreid2.Value)

                    txtARKstoreid2.Value = 0


                    Dim cAR As GBO.AR = New GBO.AR
                    cAR = cAR.Read_AR(txtARKarechnungsnr.Value)
                    If cAR IsNot Nothing Then
                        cAR.ARKstoreid2 = 0
                        cAR.Update_AR_GF(cAR)
                    End If
                Else
                    Exit Sub
                End If
            End If

            ' Passes the same sender and event args on. cmdARdoc_Click uses neither, so the call
            ' only serves to run its logic.
            cmdARdoc_Click(sender, e)

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdARdoc_ersetzen")
        End Try

    End Sub

    ''' <summary>
    ''' Works like replacing but stops after clearing the link. With no link, or when the user
    ''' answers "No", nothing changes.
    ''' </summary>
    Private Sub cmdARdoc_delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdARdoc_delete.Click

        Try
            If txtARKstoreid2.Value <> 0 Then
                syKonstanten.rC = MessageBox.Show("Bestehenden Anhang löschen?", "Ausgangsrechnung bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                If syKonstanten.rC = vbYes Then
                    GBO.A_BO.miviLor_löschen(txtARKstoreid2.Value)

                    txtARKstoreid2.Value = 0

                    Dim cAR As GBO.AR = New GBO.AR
                    cAR = cAR.Read_AR(txtARKarechnungsnr.Value)
                    If cAR IsNot Nothing Then
                        cAR.ARKstoreid2 = 0
                        cAR.Update_AR_GF(cAR)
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
    ''' Copies one document chosen from the invoice's contract list as the attachment. The invoice
    ''' is read first, so a missing record ends the handler before any prompt. This handler has no
    ''' Try block, so exceptions reach the caller.
    ''' </summary>
    Private Sub cmdARdoc_vertrag_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdARdoc_vertrag.Click
        Dim cAR As GBO.AR = New GBO.AR
        Dim nStoreID As Long
        Dim nFile As String

        cAR = cAR.Read_AR(txtARKarechnungsnr.Value)
        If cAR Is Nothing Then Exit Sub

        ' An existing attachment must be deleted before a new one is chosen; declining leaves the
        ' current link untouched.
        If txtARKstoreid2.Value <> 0 Then
            syKonstanten.rC = MessageBox.Show("Bestehenden Anhang löschen?", "Ausgangsrechnung bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

            If syKonstanten.rC = vbYes Then
                GBO.A_BO.miviLor_löschen(txtARKstoreid2.Value)

                txtARKstoreid2.Value = 0

                If cAR IsNot Nothing Then
                    cAR.ARKstoreid2 = 0
                    cAR.Update_AR_GF(cAR)
                End If
            Else
                Exit Sub
            End If
        End If

        Dim cSt As GBO.MIVILOR = New GBO.MIVILOR

        nFile = "AR_Anhang_" & txtARKarechnungsnr.Value & "_" & txtSUBE1.Text & "_" & txtARKprojektnr.Value
        nFile = nFile.Replace(" ", "_").Replace("/", "_").Replace("\", "_").Replace(":", "_").Replace("*", "")
        nFile = nFile.Replace("?", "").Replace("|", "_").Replace("<", "(").Replace(">", ")").Replace("'", "").Replace(",", "_")
        nFile = nFile.Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace(" _ ", "_").Replace("  ", " ")

        ' The cursor position is stored in shared globals before the selection dialog is created.
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y

        Dim cSt_Liste As GBO.MIVILORListe = New GBO.MIVILORListe
        ' Only documents whose DVKvertragsnr equals the invoice's contract number are listed,
        ' ordered by DVKstoreid. The number is concatenated into the condition text.
        cSt_Liste.Load_MIVILOR_Liste("KV", "", "WHERE DVKvertragsnr = " & cAR.ARKvertragsnr & " ORDER BY DVKstoreid")

        If cSt_Liste.Count_MIVILOR > 0 Then
            ' The dialog's outcome is read afterwards from syKonstanten.gCmdRC and cui.xST. A
            ' cancel ("exit"), no selection, or more than one selection each end the handler
            ' without storing anything.
            Dim cui As Dokumente_auswählen_show = New Dokumente_auswählen_show(cSt_Liste, 0, "Anhang Fibu")

            If syKonstanten.gCmdRC = "exit" Then Exit Sub
            If cui.xST.Count = 0 Then Exit Sub
            If cui.xST.Count > 1 Then
                MsgBox("Es kann nur 1 Dokument ausgewählt werden.", MsgBoxStyle.Information, "Fehler in Dokumente_auswählen")
                Exit Sub
            End If

            nStoreID = GBO.A_BO.GetNewRecordID("ST")
            ' The source is the chosen document's file under gFilePath. If the contract has no
            ' documents, the whole block is skipped and nothing happens.
            If GBO.A_BO.Datei_laden(CLng(txtARKprojektnr.Value), "AR", nStoreID, "", nFile, syKonstanten.gFilePath & cui.xST(0).STfilename) Then
                txtARKstoreid2.Value = nStoreID

                cAR.ARKstoreid2 = nStoreID
                cAR.Update_AR_GF(cAR)

                cmdExit.Enabled = False
            End If
        End If
    End Sub

    ' ##############################################################################
    ' ##############################################################################
    '        DragNdrop
    ' ##############################################################################
    ' ##############################################################################
    Private Sub cmdARdoc_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles cmdARdoc.DragEnter
        ' The copy effect is offered for file drops and for any data carrying FileGroupDescriptor,
        ' even without FileContents. The drop handler, however, only processes the descriptor case
        ' when both formats are present.
        If e.Data.GetDataPresent(System.Windows.Forms.DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") AndAlso e.Data.GetDataPresent("FileContents") Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub cmdARdoc_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles cmdARdoc.DragDrop
        Dim sFiles() As String = Nothing

        Try
            ' Each file must end in ".pdf", compared case-insensitively. The first non-PDF file or
            ' the first False from New_Record stops the loop, while files handled before it stay
            ' stored.
            If e.Data.GetDataPresent(DataFormats.FileDrop, False) Then
                sFiles = CType(e.Data.GetData(DataFormats.FileDrop), String())

                For Each sFile As String In sFiles
                    If Not sFile.ToLower().EndsWith(".pdf") Then
                        MsgBox("Nur PDF-Dokumente sind unterstützt.", MsgBoxStyle.OkOnly, "DragDrop")
                        Exit Sub
                    End If
                    If Not New_Record(sFile) Then
                        Exit Sub
                    End If
                Next
            ElseIf e.Data.GetDataPresent("FileGroupDescriptor") AndAlso e.Data.GetDataPresent("FileContents") Then
                ' one or more files dropped from an email
                Dim sStream As System.IO.Stream = DirectCast(e.Data.GetData("FileGroupDescriptor"), System.IO.Stream)

                ' only get the first byte array as all interested info is located in the first 512 bytes
                Dim xBytes(511) As Byte
                ' Only the first 512 bytes of the descriptor stream are read.
                sStream.Read(xBytes, 0, 512)

                ' only interested in byte 76 of the 512 bytes, and it can also only be the lowest ASCII chararacters (< 128),
                ' so double letters graphs can be discarded
                Dim sSB As New System.Text.StringBuilder("")
                ' Bytes from offset 76 up to the first zero byte are turned one by one into
                ' characters to form the file name.
                Dim i As Integer = 76
                While xBytes(i) <> 0
                    sSB.Append(Convert.ToChar(xBytes(i)))
                    i += 1
                End While

                sStream.Close()

                ' Path.GetFileName keeps only the name part, so the temp file always lands in the
                ' user's temp folder. FileMode.Create overwrites an existing file of that name.
                Dim sTemp As String = syKonstanten.gUserApplPath & "\temp\" & System.IO.Path.GetFileName(sSB.ToString)
                ' A null stream ends the handler. Content that is not a MemoryStream makes
                ' DirectCast throw, which the Catch below reports.
                Dim mStream As System.IO.MemoryStream = DirectCast(e.Data.GetData("FileContents", True), System.IO.MemoryStream)

                If mStream Is Nothing Then Exit Sub

                ' The upper bound Length - 1 gives a buffer of exactly Length bytes, filled from
                ' position 0.
                Dim xBuff(CInt(mStream.Length - 1)) As Byte
                mStream.Position = 0
                mStream.Read(xBuff, 0, CInt(mStream.Length))

                Dim fsFile As System.IO.FileStream = New System.IO.FileStream(sTemp, System.IO.FileMode.Create)
                fsFile.Write(xBuff, 0, xBuff.Length)
                fsFile.Close()

                Dim cFile As New System.IO.FileInfo(sTemp)

                ' The PDF check runs on the temp name after the file is written. The temp file is
                ' then deleted, except when New_Record returns False, whose Exit Sub leaves before
                ' the delete.
                If cFile.Exists = True Then
                    If Not sTemp.ToLower.EndsWith(".pdf") Then
                        MsgBox("Nur PDF-Dokumente sind unterstützt.", MsgBoxStyle.OkOnly, "DragDrop")
                    Else
                        If Not New_Record(sTemp) Then Exit Sub
                    End If
                    cFile.Delete()
                Else
                    MsgBox("Fehler beim Erstellen der temp. Datei", MsgBoxStyle.OkOnly, "DragDrop")
                End If
            End If

        Catch ex As Exception
            ' Any exception from either drop branch is reported here, under the temp-file message.
            MsgBox("Fehler beim Erstellen der temp. Datei: " & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.OkOnly, "DragDrop")
        End Try
    End Sub

    ''' <summary>
    ''' Stores the file at nFile as the invoice attachment. It returns True once the create branch
    ''' ran, whether or not Datei_laden succeeded. It returns False when the same file is dropped
    ''' again, when the user declines replacement, or on an exception; callers stop processing
    ''' further files on False.
    ''' </summary>
    Private Function New_Record(ByVal nFile As String) As Boolean
        Dim nStoreID As Long
        Dim cFI As GBO.MIVILOR

        Try
            cFI = New GBO.MIVILOR
            Dim nDatei As String = "AR_Anhang_" & txtARKarechnungsnr.Value & "_" & txtSUBE1.Text & "_" & txtARKprojektnr.Value
            nDatei = nDatei.Replace(" ", "_").Replace("/", "_").Replace("\", "_").Replace(":", "_").Replace("*", "")
            nDatei = nDatei.Replace("?", "").Replace("|", "_").Replace("<", "(").Replace(">", ")").Replace("'", "").Replace(",", "_")
            nDatei = nDatei.Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace(" _ ", "_").Replace("  ", " ")


            ' With an existing link, the user may delete it, which clears the ID and lets the next
            ' pass create the new record; declining leaves through Exit Do.
            Do
                If txtARKstoreid2.Value = 0 Then
                    nStoreID = GBO.A_BO.GetNewRecordID("ST")
                    If GBO.A_BO.Datei_laden(CLng(txtARKprojektnr.Value), "AR", nStoreID, "", nDatei, nFile) Then
                        txtARKstoreid2.Value = nStoreID
                        Dim cRG As GBO.AR = New GBO.AR
                        cRG = cRG.Read_AR(txtARKarechnungsnr.Value)
                        If cRG IsNot Nothing Then
                            cRG.ARKstoreid2 = nStoreID
                            cRG.Update_AR_GF(cRG)
                        End If
                        cmdExit.Enabled = False
                    End If
                    Return True
                Else ' Bestehende Datei ersetzen
                    cFI = New GBO.MIVILOR
                    cFI = cFI.Read_MIVILOR(txtARKstoreid2.Value)
                    If cFI IsNot Nothing Then
                        ' The dropped path is compared with gFilePath plus the stored name.
                        ' Dragging the current attachment back onto the button therefore returns
                        ' False without prompting.
                        If nFile = syKonstanten.gFilePath & cFI.STfilename Then ' Alte Datei entspricht der Neuen, somit erübrigt sich ein Ersetz
                            Return False
                        End If
                    End If

                    syKonstanten.rC = MessageBox.Show("Bestehendes Dokument löschen ?", "Anhang bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    If syKonstanten.rC = vbYes Then
                        ' Deletion here goes through Delete_MIVILOR on an object carrying only
                        ' STstoreid, not through miviLor_löschen as in the button handlers.
                        cFI = New GBO.MIVILOR
                        cFI.STstoreid = txtARKstoreid2.Value
                        cFI.Delete_MIVILOR(cFI)

                        txtARKstoreid2.Value = 0

                        Dim cAR As GBO.AR = New GBO.AR
                        cAR = cAR.Read_AR(txtARKarechnungsnr.Value)
                        If cAR IsNot Nothing Then
                            cAR.ARKstoreid2 = 0
                            cAR.Update_AR_GF(cAR)
                        End If
                    Else
                        Exit Do
                    End If
                End If
            Loop
            ' Reached only when the user declines to delete the existing document.
            Return False
        Catch ex As Exception
            MsgBox("Fehler bei Drag&Drop" & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "New_Record")
            Return False
        End Try
    End Function


    ' ##############################################################################
    ' ##############################################################################
    '        capture last mouse down event args
    ' ##############################################################################
    ' ##############################################################################
    Private Sub cmdARdoc_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdARdoc.MouseDown, cmdExecute.MouseDown
        ' The last mouse-down is kept so MouseMove starts a drag only while the left button is
        ' held after being pressed on one of these buttons.
        PrevMouse = e
    End Sub

    Private Sub cmdARdoc_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdARdoc.MouseMove, cmdExecute.MouseMove
        Dim zFile As String

        If PrevMouse.Button = System.Windows.Forms.MouseButtons.Left AndAlso e.Button = System.Windows.Forms.MouseButtons.Left Then
            Dim cFD As GBO.MIVILOR = New GBO.MIVILOR
            Dim objData As New System.Windows.Forms.DataObject
            Dim lstData As New ArrayList

            ' sender.Name is resolved late-bound. cmdARdoc exports the attachment
            ' (txtARKstoreid2), and cmdExecute exports the document under txtARKstoreid.
            Select Case sender.Name
                Case "cmdARdoc"
                    cFD = cFD.Read_MIVILOR(txtARKstoreid2.Value)

                Case "cmdExecute"
                    cFD = cFD.Read_MIVILOR(txtARKstoreid.Value)

            End Select

            If cFD IsNot Nothing Then
                ' Only a file that exists on disk is added and enables the drag, so a record
                ' without a file starts no drag.
                If syFunktionen.FileExists(syKonstanten.gFilePath + cFD.STfilename) = True Then
                    OutDrag = True
                    zFile = syFunktionen.xFilePath(syKonstanten.gFilePath + cFD.STfilename)
                    lstData.Add(zFile)
                End If

                If OutDrag = True Then
                    objData.SetData(DataFormats.FileDrop, CType(lstData.ToArray(GetType(String)), String()))
                    ' DoDragDrop is always called on cmdARdoc, even when the drag began on
                    ' cmdExecute. It returns after the drop finishes, and OutDrag is then reset
                    ' for the next move.
                    Call cmdARdoc.DoDragDrop(objData, DragDropEffects.Copy)
                    OutDrag = False
                End If

            End If
        End If
    End Sub
#End Region

End Class
