' Attaches a PDF to an incoming invoice when it is dropped on the document button, and lets the
' stored documents be dragged back out as files. A drop brings either a list of file paths or a
' file descriptor plus in-memory contents. In the second case the contents are first written to a
' temp file. Both paths end in New_Record, which either hands the path to ERBimportfile or stores
' the file under a new store ID and links a business case, replacing any existing document after
' the user confirms. The mouse-down handler saves the button state in PrevMouse, which the
' mouse-move handler checks before it starts an outgoing drag. The rest covers a web service
' lookup of the supplier's DGNR with a log entry, saving supplier payment conditions, and two
' helpers that fill bookmarks of the late-bound WordDoc/WordApp with text or a picture.
Imports System.IO
Imports GBO
Imports VELLENIA

Partial Public Class Er_DTL
    Inherits System.Windows.Forms.UserControl

    ' Word


    Private Sub cmdERdoc_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles cmdERdoc.DragDrop
        Dim fname As String()
        Try
            ' This branch handles drops that carry full file paths, such as files dragged from a
            ' folder window.
            If e.Data.GetDataPresent(DataFormats.FileDrop, False) = True Then
                fname = CType(e.Data.GetData(DataFormats.FileDrop), String())
                ' Only the first dropped file is used. If that file is not a PDF, the whole drop
                ' is cancelled with a message, and the other files are never looked at.
                For Each sFile As String In fname
                    'nur PDFs annehmen
                    If Not sFile.ToLower.EndsWith(".pdf") Then
                        MessageBox.Show("Nur PDF-Dokumente sind unterstützt", "Dokument laden", MessageBoxButtons.OK)
                        Exit Sub
                    End If

                    'Datei verarbeiten
                    New_Record(sFile)

                    'nur erste Datei nehmen
                    Exit For

                Next
            Else

                'Dateiname anfordern und zwischenspeichern
                '  https://stackoverflow.com/questions/34138817/get-actual-filename-and-location-from-explorer-on-drag-and-drop
                If e.Data.GetDataPresent("FileGroupDescriptor") AndAlso e.Data.GetDataPresent("FileContents") Then

                    'Listendereingabe
                    Dim FileGroupDescriptor As Stream = CType(e.Data.GetData("FileGroupDescriptor"), Stream)

                    'Dateiname aus Stream suchen
                    Dim Bytes As Byte() = New Byte(511) {}
                    ' Reads the first 512 bytes of the descriptor. The name is the run of bytes
                    ' from offset 76 up to the first zero byte.
                    FileGroupDescriptor.Read(Bytes, 0, 512)
                    Dim TempFile As New System.Text.StringBuilder("")

                    Dim i As Int32 = 76
                    While (Bytes(i) <> 0)
                        ' Each byte becomes the character with the same code, from 0 to 255.
                        TempFile.Append(Convert.ToChar(Bytes(i)))
                        i += 1
                    End While
                    FileGroupDescriptor.Close()

                    'nur den Dateinamen ohne Verzeichnisanteile verwenden
                    Dim TempFileName As String = Path.GetFileName(TempFile.ToString)

                    'nur PDFs annehmen
                    If Not TempFileName.ToLower.EndsWith(".pdf") Then
                        MessageBox.Show("Nur PDF-Dokumente sind unterstützt", "Dokument laden", MessageBoxButtons.OK)
                        Exit Sub
                    End If

                    'Tempdatei erstellen
                    Dim TempOutputFile As String = VELLENIA.syKonstanten.gUserApplPath & "\temp\" & TempFileName

                    ' If the contents cannot be read as a MemoryStream, the drop ends with no
                    ' message.
                    Dim MemoryStream As MemoryStream = CType(e.Data.GetData("FileContents", True), MemoryStream)
                    If MemoryStream Is Nothing Then
                        Exit Sub
                    End If

                    'Übergabe Dateiname
                    Dim bytes_ As Byte() = New Byte(MemoryStream.Length - 1) {}
                    ' The position is reset first, so the read starts at byte 0 whatever position
                    ' the stream was left at.
                    MemoryStream.Position = 0
                    MemoryStream.Read(bytes_, 0, CType(MemoryStream.Length, Int32))
                    Using outstream As New FileStream(TempOutputFile, FileMode.Create)
                        outstream.Write(bytes_, 0, bytes_.Length)
                    End Using

                    ' The temp file is deleted only when New_Record returns True. When it returns
                    ' False, the method exits and the file stays in the temp folder.
                    Dim FI As New System.IO.FileInfo(TempOutputFile)
                    If FI.Exists Then
                        If Not New_Record(TempOutputFile) Then Exit Sub
                        FI.Delete()
                    Else
                        MsgBox("Fehler beim Erstellen der temp. Datei", MsgBoxStyle.OkOnly, "DragDrop")
                    End If
                End If
            End If

        Catch ex As Exception
            ' Any exception in either branch ends up here, shown with its full text.
            MsgBox("Fehler beim Erstellen der temp. Datei: " & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.OkOnly, "DragDrop")
        End Try

    End Sub
    ''' <summary>
    ''' Returns True when the file was handed on or stored, and False when the user declined, the
    ''' file matches the current document, or storing failed. ERmitERB is set first: it is True only
    ''' when option x6 is "J" and txtERprojektlfd is above zero.
    ''' </summary>
    Private Function New_Record(ByVal nFile As String) As Boolean
        ' new record
        If Programmoptionen.PARKM8.x6 = "J" And txtERprojektlfd.Value > 0 Then ERmitERB = True _
        Else ERmitERB = False

        Try
            Dim asys As New MIVILOR
            ' Worked example with wvnr 12, posnr 3, SUBE1 "Müller / Co" and project 500. The raw
            ' name is "Eingangsrechnung_12-3_Müller / Co_500". The spaces and "/" become "_",
            ' giving "Müller___Co". Replace("__","_") works left to right without overlap, so the
            ' first pass gives "Müller__Co" and the second gives "Müller_Co".
            Dim bFilename As String = "Eingangsrechnung_" & txtERwvnr.Value & "-" & txtERposnr.Value & "_" & txtSUBE1.Text & "_" & txtERprojektnr.Value
            bFilename = bFilename.Replace(" ", "_").Replace("/", "_").Replace("\", "_").Replace(":", "_").Replace("*", "")
            bFilename = bFilename.Replace("?", "").Replace("|", "_").Replace("<", "(").Replace(">", ")").Replace("'", "").Replace(",", "_")
            bFilename = bFilename.Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace(" _ ", "_").Replace("  ", " ")

            Dim lStoreID As Long
            Dim geschaeftsfall As GBO.GFALL_verlinken_ER

            ' The loop runs at most twice. After a confirmed delete the store ID is 0, so the
            ' second pass takes the create branch, which either leaves the loop through Exit Do or
            ' returns.
            Do
                'Dokument anlegen
                If txtERstoreid2.Value = 0 Then
                    'zuerst im ERB pruefen
                    If ERmitERB Then
                        ' In this mode the file is not stored here and no store ID is assigned.
                        ' Only the path is kept in ERBimportfile, and True is returned.
                        ERBimportfile = nFile
                        Return True
                    End If

                    ' The new ST record ID is fetched before loading. If Datei_laden fails, that
                    ' ID is left unused and False is returned.
                    lStoreID = A_BO.GetNewRecordID("ST")
                    If A_BO.Datei_laden(txtERprojektnr.Value, "ER", lStoreID, "", bFilename, nFile) Then
                        'Geschaeftsfall anlegen und auf Dev.Partner verweisen
                        geschaeftsfall = New GBO.GFALL_verlinken_ER("ER", txtERprojektnr.Value, txtERadnr.Value, txtERwvnr.Value, txtERposnr.Value, lStoreID, "", txtERerechnungsnr.Text)

                        ' The form fields get the new business case and store ID in every mode. In
                        ' "UPD" mode the saved record is also updated straight away, and ERbuchkz
                        ' is cleared.
                        txtERgfnummer2.Value = geschaeftsfall.aaGfnummer
                        txtERgfnrpos2.Value = geschaeftsfall.aaGfnrpos
                        txtERstoreid2.Value = lStoreID

                        'nur schauen wenn im UPDATE
                        If Me.Tag = "UPD" Then
                            Dim ER As New GBO.ER
                            ER = ER.Read_ER(txtERwvnr.Value, txtERposnr.Value)
                            If ER IsNot Nothing Then
                                ER.ERstoreid2 = lStoreID
                                ER.ERgfnummer2 = geschaeftsfall.aaGfnummer
                                ER.ERgfnrpos2 = geschaeftsfall.aaGfnrpos
                                ER.ERbuchkz = ""
                                ER.Update_ER_GF(ER)
                            End If
                        End If

                        ' Once a document is attached, cmdExit is disabled before the loop is
                        ' left.
                        cmdExit.Enabled = False
                        Exit Do
                    End If
                    Return False
                Else

                    'wenn das Dokument bereits dem selben File entspricht, dann ist alles okay
                    Dim SYS As New MIVILOR
                    ' If the current store entry already points to the dropped path, nothing
                    ' changes and False is returned. The check is an exact string comparison of
                    ' gFilePath plus STfilename.
                    SYS = SYS.Read_MIVILOR(txtERstoreid2.Value)
                    If SYS IsNot Nothing Then
                        If nFile = syKonstanten.gFilePath & SYS.STfilename Then
                            Return False
                        End If
                    End If

                    ' On Yes, the old business case is deleted and the form fields and saved
                    ' record are zeroed, and the loop then attaches the new file. On No, False is
                    ' returned and the old document stays.
                    syKonstanten.rC = MessageBox.Show("Bestehendes Dokument löschen ?", "Eingangsrechnung bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    If syKonstanten.rC = vbYes Then
                        Call A_BO.Geschäftsfall_löschen(txtERgfnummer2.Value, 0)
                        txtERstoreid2.Value = 0
                        txtERgfnummer2.Value = 0
                        txtERgfnrpos2.Value = 0

                        Dim ER As New GBO.ER
                        ER = ER.Read_ER(txtERwvnr.Value, txtERposnr.Value)
                        If ER IsNot Nothing Then
                            ER.ERstoreid2 = 0
                            ER.ERgfnummer2 = 0
                            ER.ERgfnrpos2 = 0
                            ER.ERbuchkz = ""
                            ER.Update_ER_GF(ER)
                        End If
                    Else
                        Return False
                    End If

                End If
            Loop

            ' Reached only through Exit Do after a successful store.
            Return True

        Catch ex As Exception
            ' Exceptions are reported here and count as failure, so the caller keeps its temp
            ' file.
            MsgBox("Fehler bei Drag&Drop" & vbNewLine & ex.ToString, MsgBoxStyle.Critical, "New_Record")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Shared by both document buttons. It keeps the mouse-down arguments so the move handler can
    ''' tell whether the left button was pressed on the button itself.
    ''' </summary>
    Private Sub cmdERZFdoc_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles cmdZFdoc.MouseDown, cmdERdoc.MouseDown
        PrevMouse = e
    End Sub
    Private Sub cmdERZFdoc_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdZFdoc.MouseMove, cmdERdoc.MouseMove
        ' A drag starts only when the left button was pressed at mouse-down and is still held
        ' during the move.
        If PrevMouse.Button = MouseButtons.Left AndAlso e.Button = MouseButtons.Left Then

            Dim sy As New MIVILOR
            Dim data As New System.Windows.Forms.DataObject
            Dim alDragFiles As New ArrayList
            ' Name is resolved late-bound on sender. cmdERdoc reads the store entry in
            ' txtERstoreid2, and cmdZFdoc reads the one in txtERstoreid.
            Select Case sender.Name
                Case "cmdERdoc"
                    sy = sy.Read_MIVILOR(txtERstoreid2.Value)

                Case "cmdZFdoc"
                    sy = sy.Read_MIVILOR(txtERstoreid.Value)

            End Select

            If sy IsNot Nothing Then
                ' The file is offered only if it exists at gFilePath plus STfilename. The path
                ' goes through xFilePath before it is added.
                If syFunktionen.FileExists(VELLENIA.syKonstanten.gFilePath & sy.STfilename) Then
                    OutDrag = True
                    alDragFiles.Add(syFunktionen.xFilePath(VELLENIA.syKonstanten.gFilePath & sy.STfilename))
                End If

                If OutDrag Then
                    ' DoDragDrop blocks until the drop ends, so OutDrag is reset only after the
                    ' copy has finished or been cancelled.
                    data.SetData(DataFormats.FileDrop, CType(alDragFiles.ToArray(GetType(String)), String()))
                    UltraGrid1.DoDragDrop(data, DragDropEffects.Copy)
                    OutDrag = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends one request to the web service with the company UID, the supplier's DGNR read from
    ''' ADRESSE, and today's date. It then shows the result, sets chkERdgnrchk, and writes a DGNRLOG
    ''' entry.
    ''' </summary>
    Private Sub cmdDGNRchk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDGNRchk.Click
        Dim hfuListeStatus As String = Nothing
        Try
            Dim objDGNR As New AGH2.DienstgeberAbfrageWS
            objDGNR.Url = "https://www.sozialversicherung.at/agh-ws-prod/DienstgeberAbfrageWS_3_0"
            Dim objDA1 As New AGH2.dtoDienstgeberAbfrageInput
            Dim objABNR(0) As AGH2.dtoAuftragnehmerRqDetail
            Dim objDGNRresult(0) As AGH2.dtoAuftragnehmerRsDetail
            objABNR(0) = New AGH2.dtoAuftragnehmerRqDetail
            objABNR(0).dgnrAuftragnehmer = Trim(ADRESSE.GetF_ADdgnr(txtERadnr.Value))

            ' Both the company UID and the supplier DGNR are required. If either is missing, no
            ' request is sent and nothing is logged.
            If syKonstanten.gFirmaUid = "" Then
                MsgBox("UID-Nr. im Firmenstamm fehlt", vbInformation, "Prüfen DGNR in HFU-Liste")
                Exit Sub
            ElseIf Len(objABNR(0).dgnrAuftragnehmer) = 0 Then
                MsgBox("Keine DGNR eingegeben", vbInformation, "Prüfen DGNR in HFU-Liste")
                Exit Sub
            Else
                objDA1.uidAuftraggeber = syKonstanten.gFirmaUid
                objDA1.auftragnehmerRQ = objABNR
                objDA1.stichtag = Now().Date
                objDGNRresult = objDGNR.dienstgeberAbfragen(objDA1)
                ' Either flag set to "J" counts as being in the list. The EPU flag switches the
                ' label to "JA (EPU)".
                If (objDGNRresult(0).hfuListeDgJN = "J") Or (objDGNRresult(0).hfuListeEpuJN = "J") Then
                    hfuListeStatus = "JA"    ' In HFU-Liste
                    If objDGNRresult(0).hfuListeEpuJN = "J" Then hfuListeStatus = "JA (EPU)"
                    chkERdgnrchk.Checked = True
                    MsgBox("Unternehmen in HFU-Liste: " & Chr(9) & hfuListeStatus & vbNewLine & vbNewLine &
                           "DGNR: " & objDGNRresult(0).dgnrAuftragnehmer & vbNewLine & objDGNRresult(0).auftragnehmerName & vbNewLine & objDGNRresult(0).auftragnehmerHauptanschrift &
                            vbNewLine & "FN: " & objDGNRresult(0).firmenbuchnummer _
                              , vbInformation, "Prüfen DGNR in HFU-Liste")
                End If

                ' Only the case where both flags are "N" counts as not listed. For any other
                ' combination the checkbox stays as it was, no message is shown, and the log gets
                ' a Nothing result.
                If (objDGNRresult(0).hfuListeDgJN = "N") And (objDGNRresult(0).hfuListeEpuJN = "N") Then ' Nicht in HFU-Liste
                    hfuListeStatus = "NEIN"
                    chkERdgnrchk.Checked = False
                    MsgBox("Unternehmen in HFU-Liste: " & Chr(9) & hfuListeStatus & vbNewLine & vbNewLine &
                           "DGNR: " & objDGNRresult(0).dgnrAuftragnehmer & vbNewLine & objDGNRresult(0).auftragnehmerName & vbNewLine & objDGNRresult(0).auftragnehmerHauptanschrift &
                            vbNewLine & "FN: " & objDGNRresult(0).firmenbuchnummer _
                            , vbInformation, "Prüfen DGNR in HFU-Liste")
                End If

                ' Every answered request is logged with address, DGNR, Windows user, time and
                ' status, whatever the result.
                Dim dgLog As New DGNRLOG
                dgLog.DGLadnr = txtERadnr.Value
                dgLog.DGLdgnr = objABNR(0).dgnrAuftragnehmer
                dgLog.DGLuser = syKonstanten.gWinUser
                dgLog.DGLtime = Now()
                dgLog.DGLresult = hfuListeStatus
                dgLog.Insert_DGNRLOG(dgLog)
            End If

        Catch ex As Exception
            ' Service and network errors are caught here, so the log entry is skipped.
            MsgBox("Bei der Kommunikation mit dem SVA-Server ist ein Fehler aufgetreten." & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.Critical, "Prüfen DGNR in HFU-Liste")
        End Try

    End Sub
    ''' <summary>
    ''' Checks that a supplier and a payment template are chosen, then saves the supplier's terms,
    ''' discount and VAT settings through Insert_Update_ER_LIEF. The project number is fixed at -1.
    ''' </summary>
    Private Sub cmdERLIEFsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdERLIEFsave.Click
        ' einer schon da ?

        If xxxERadnr.Value = 0 Then
            MsgBox("Kein Lieferant ausgewählt", MsgBoxStyle.Critical, "Lieferantenkonditionen speichern")
            Exit Sub
        End If
        If xxxEReavorlagennr.SelectedItem Is Nothing Then
            MsgBox("Keine Zahlungsvorlage ausgewählt", MsgBoxStyle.Critical, "Lieferantenkonditionen speichern")
            Exit Sub
        End If
        Dim saveERLIEF As New GBO.ER_LIEF
        With saveERLIEF
            .ERLprojektnr = -1
            .ERLadnr = xxxERadnr.Value
            ' A payment template must be selected; SelectedItem is checked before this point.
            .ERLeavorlagenr = xxxEReavorlagennr.SelectedItem.DataValue
            .ERLnettotage = xxxERzahlziel.Value
            .ERLprfrist = xxxERprfrist.Value
            .ERLskontoproz = txtERskonto1.Value
            .ERLskontotage = txtERskontotage1.Value
            .ERLustproz = xxxERustproz.Value
            .ERLwcd = xxxERwcode.Value
        End With
        Call saveERLIEF.Insert_Update_ER_LIEF(saveERLIEF)
    End Sub

    ' Worddokument-Proceduren
    Private Sub Word_Textmarke(ByVal nBookmark As String, ByVal nText As String)
        ' A missing bookmark is ignored, and empty text leaves the bookmark content as it is.
        ' Assigning Range.Text removes the bookmark in Word, so it is added again over the new
        ' range to keep it reachable for later calls.
        Try
            If WordDoc.Bookmarks.Exists(nBookmark) Then
                Dim rng As Object = WordDoc.Bookmarks(nBookmark).Range
                If rng.Information(10) Then rng.Select()
                If nText <> "" Then
                    rng.Text = nText
                    WordDoc.Bookmarks.Add(nBookmark, rng)
                End If
            End If

        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try

    End Sub
    ''' <summary>
    ''' The picture goes in at the selected bookmark through Selection.InlineShapes.AddPicture, with
    ''' LinkToFile False and SaveWithDocument True. An empty file name or a missing bookmark does
    ''' nothing.
    ''' </summary>
    Private Sub Word_Graphik(ByVal nBookmark As String, ByVal nFile As String)
        Try
            If nFile <> "" Then
                If WordDoc.Bookmarks.Exists(nBookmark) Then
                    Dim rng As Object = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                    WordApp.ActiveDocument.Bookmarks.Add(nBookmark, rng)
                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
                    WordApp.Selection.InlineShapes.AddPicture( _
                        nFile, _
                        False, _
                        True)
                End If
            End If

        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

End Class
