' Manages the Nachtrag document of a WVERTRAG record: loading, replacing and deleting the stored
' file together with its linked business case, and dragging files onto or out of the edit button.
' Every drop path ends in cmdNachtragLoad_Click, which stores the file under a cleaned-up name and
' links a new business case whose number and position go into TxtWVNgfnummer and TxtWVNgfnrpos.
' Those two fields are the shared state: zero means no document, and load, delete and drag-out
' each check them first. The Word helpers fill bookmarks in WordDoc with text, inserted files or
' pictures.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports GBO
Imports VELLENIA
Imports QRCoder
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports MsgKit

Partial Public Class WVERTRAG_NACHTRAG_DTL
    Inherits System.Windows.Forms.UserControl

#Region "NACHTRAG FUNCTIONS"
    ''' <summary>
    ''' Update reuses the edit handler with the same sender and arguments, so any change to editing
    ''' applies here too; its exceptions are caught and shown here.
    ''' </summary>
    Private Sub cmdNachtragUpdate_Click(sender As Object, e As EventArgs) Handles cmdNachtragUpdate.Click
        Try
            cmdNachtragEdit_Click(sender, e)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "cmdNachtragUpdate_Click")
        End Try
    End Sub
    Private Sub cmdNachtragDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNachtragDelete.Click
        Try
            ' A gfnummer of 0 means no document is linked; a linked one is deleted only after the
            ' user confirms.
            If TxtWVNgfnummer.Value > 0 Then
                ' The dialog result is stored as a string in syKonstanten.rC and compared back to
                ' DialogResult.Yes through implicit conversion.
                syKonstanten.rC = CStr(MessageBox.Show("Bestehendes Dokument löschen ?", "Nachtrag bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1))
                If syKonstanten.rC = DialogResult.Yes Then
                    GBO.A_BO.Geschäftsfall_löschen(TxtWVNgfnummer.Value, 0)
                    ' Both fields are reset after deletion so later loads and drag-outs see the
                    ' no-document state.
                    TxtWVNgfnummer.Value = 0
                    TxtWVNgfnrpos.Value = 0
                    ' cmdOK_Click receives a temporary button with Text "Nachtrag" as its sender
                    ' rather than the clicked delete button.
                    Dim cmdNachtrag As New Infragistics.Win.Misc.UltraButton()
                    cmdNachtrag.Text = "Nachtrag"
                    cmdOK_Click(cmdNachtrag, e)
                End If
            Else
                MessageBox.Show("Es wurde noch kein Nachtragsdokument erstellt", "Nachtrag bearbeiten", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "cmdNachtragDelete_Click")
        End Try
    End Sub
    ''' <summary>
    ''' For indexed sub-buttons the sender's index plus one goes into dxNT (index 0 gives 1); the
    ''' text is set to "Nachtrag neu erstellen" only while cmdNachtragNeu_Click runs, then restored.
    ''' </summary>
    Private Sub cmdNachtragNeu_Sub_Click(sender As Object, e As EventArgs)
        Dim nm As String = sender.text

        dxNT = sender.index + 1
        sender.text = "Nachtrag neu erstellen"
        cmdNachtragNeu_Click(sender, e)
        sender.text = nm
    End Sub
    ''' <summary>
    ''' nFile is empty for a normal click; drag-and-drop passes the dropped or temp file path, with
    ''' a string as sender and Nothing as event args.
    ''' </summary>
    Private Sub cmdNachtragLoad_Click(sender As Object, e As EventArgs, Optional nFile As String = "") Handles cmdNachtragLoad.Click
        Dim iSysT As MIVILOR
        Dim nDokID As Long


        Try

            iSysT = New MIVILOR
            rWV = New GBO.WVERTRAG
            rWV = rWV.Read_WVERTRAG(TxtWVNwvnr.Value)
            ' If no contract exists for TxtWVNwvnr, nothing is loaded and the fields stay
            ' unchanged.
            If rWV Is Nothing = True Then Exit Sub

            Dim meString As String
            Dim adsube As String

            adsube = GBO.ADRESSE.GetF_ADsube(rWV.WVadnr, False)
            meString = "Werkvertrag_Nachtrag_" & TxtWVNwvnr.Value & "_" & adsube & "_" & rWV.WVprojektnr
            ' Characters not allowed in file names are replaced or dropped; e.g. "A / B" becomes
            ' "A_/_B", then "A___B".
            meString = meString.Replace(" ", "_").Replace("/", "_").Replace("\", "_").Replace(":", "_").Replace("*", "")
            meString = meString.Replace("?", "").Replace("|", "_").Replace("<", "(").Replace(">", ")").Replace("'", "").Replace(",", "_")
            ' Each "__" pass roughly halves an underscore run, so five passes collapse runs of up
            ' to 32 into one: "A___B" becomes "A__B", then "A_B".
            meString = meString.Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace(" _ ", "_").Replace("  ", " ")


            ' The loop runs at most twice: with no linked document it loads once and exits; with
            ' one it asks, and on Yes deletes the case, clears the fields and loops to load; on No
            ' it exits untouched.
            While True
                If TxtWVNgfnummer.Value = 0 Then
                    ' The new ST record ID is used both to store the file and to link the new
                    ' business case.
                    nDokID = GBO.A_BO.GetNewRecordID("ST")
                    If A_BO.Datei_laden(rWV.WVprojektnr, "WV", nDokID, "", meString, nFile) = True Then
                        ' Only when Datei_laden reports success is a case linked and its number
                        ' and position written back.
                        Dim ngfall As New GFALL_verlinken_WVNT_ext("NT", rWV.WVprojektnr, rWV.WVadnr, TxtWVNwvnr.Value, TxtWVNposnr.Value, nDokID)
                        TxtWVNgfnummer.Value = ngfall.aaGfnummer
                        TxtWVNgfnrpos.Value = ngfall.aaGfnrpos

                        If Me.Tag = "UPD" Then

                        End If
                        cmdExit.Enabled = False
                    End If
                    Exit While
                Else
                    syKonstanten.rC = CStr(MessageBox.Show("Bestehenden Nachtrag löschen und neues Dokument laden?", "Nachtrag bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1))
                    If syKonstanten.rC = DialogResult.Yes Then
                        GBO.A_BO.Geschäftsfall_löschen(TxtWVNgfnummer.Value, 0)
                        TxtWVNgfnummer.Value = 0
                        TxtWVNgfnrpos.Value = 0
                        cmdExit.Enabled = False
                    Else
                        Exit While
                    End If
                End If
            End While

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdNachtragLoad_click")
        End Try

    End Sub


#End Region

#Region "Drag_und_Drop"
    Private Sub cmdVertragEdit_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles cmdNachtragEdit.DragEnter

        ' Path lists and descriptor payloads are accepted as copy; a descriptor without contents
        ' is accepted here too, but the drop handler acts only when both descriptor and contents
        ' are present.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        ElseIf (e.Data.GetDataPresent("FileGroupDescriptor") AndAlso _
     e.Data.GetDataPresent("FileContents")) Then
            e.Effect = DragDropEffects.Copy
        ElseIf (e.Data.GetDataPresent("FileGroupDescriptor")) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub cmdVertragEdit_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles cmdNachtragEdit.DragDrop
        Dim fPath() As String
        Dim newFileName As String

        Try
            If e.Data.GetDataPresent(DataFormats.FileDrop, False) Then

                fPath = CType(e.Data.GetData(DataFormats.FileDrop), String())
                ' Only the first dropped file is loaded; the loop exits after one pass.
                For Each File As String In fPath
                    cmdNachtragLoad_Click("DragDrop", Nothing, File)
                    Exit For
                Next

            ElseIf e.Data.GetDataPresent("FileGroupDescriptor") AndAlso _
            e.Data.GetDataPresent("FileContents") Then

                ' The first 512 descriptor bytes are read and the file name is taken as
                ' single-byte characters from offset 76 up to the first zero byte.
                Dim iStr As Stream = e.Data.GetData("FileGroupDescriptor")
                Dim iBytes(511) As Byte
                iStr.Read(iBytes, 0, 512)
                Dim iRelFileName As New System.Text.StringBuilder("")

                Dim ji As Integer = 76
                While iBytes(ji) <> 0
                    iRelFileName.Append(Convert.ToChar(iBytes(ji)))
                    ji += 1
                End While
                iStr.Close()

                ' Path.GetFileName keeps only the name, so the temp file lands directly in the
                ' temp folder under gUserApplPath.
                newFileName = syKonstanten.gUserApplPath & "\temp\" & Path.GetFileName(iRelFileName.ToString())

                Dim mStream As MemoryStream = _
                e.Data.GetData("FileContents", True)
                If Not mStream Is Nothing Then
                    ' The upper bound is Length - 1, so the buffer holds exactly Length bytes; an
                    ' empty stream gives an empty array.
                    Dim fBytes(CInt(mStream.Length - 1)) As Byte
                    mStream.Position = 0
                    mStream.Read(fBytes, 0, CInt(mStream.Length))

                    Dim fstr As FileStream = _
                        New FileStream(newFileName, FileMode.Create)
                    fstr.Write(fBytes, 0, fBytes.Length)
                    fstr.Close()
                End If

                ' If the contents were missing no file was written here, and the user is told
                ' instead of loading.
                Dim fInfo As New FileInfo(newFileName)

                If fInfo.Exists = True Then
                    cmdNachtragLoad_Click("DragDrop", Nothing, newFileName)
                    ' The temp copy is deleted right after cmdNachtragLoad_Click returns, whatever
                    ' its outcome.
                    fInfo.Delete()
                Else
                    MsgBox("Fehler beim Erstellen der temp. Datei", MsgBoxStyle.OkOnly, "DragDrop")
                End If
            End If
        Catch ex As Exception
            MsgBox("Fehler beim Erstellen der temp. Datei: " & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.OkOnly, "DragDrop")
            Exit Sub
        End Try

    End Sub

    Private Sub cmdVertragEdit_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdNachtragEdit.MouseDown
        ' Keeping the mouse-down args lets MouseMove start a drag only when the left button was
        ' pressed on this button and is still held.
        PrevMouse = e
    End Sub
    Private Sub cmdVertragEdit_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdNachtragEdit.MouseMove
        If PrevMouse IsNot Nothing AndAlso PrevMouse.Button = Windows.Forms.MouseButtons.Left AndAlso e.Button = Windows.Forms.MouseButtons.Left Then
            Dim iAUFTR As New GFALL
            Dim iANFRA As New MIVILOR
            Dim idata As New Windows.Forms.DataObject
            Dim ifilestocopy As New System.Collections.ArrayList

            Select Case sender.Name
                Case "cmdNachtragEdit"
                    ' Without a linked case there is nothing to drag out.
                    If TxtWVNgfnummer.Value = 0 Then
                        Exit Sub
                    Else
                        iAUFTR = iAUFTR.Read_GFALL(TxtWVNgfnummer.Value)
                    End If
            End Select

            ' The case's GFAstoreid selects the stored MIVILOR record; its STfilename joined to
            ' gFilePath is the file offered for dragging.
            iANFRA = iANFRA.Read_MIVILOR(iAUFTR.GFAstoreid)
            If iANFRA Is Nothing = True Then Exit Sub

            If syFunktionen.FileExists(syKonstanten.gFilePath & iANFRA.STfilename) Then
                OutDrag = True
                ifilestocopy.Add(syFunktionen.xFilePath(syKonstanten.gFilePath & iANFRA.STfilename))
            End If

            ' OutDrag is set only when that file exists, and reset after DoDragDrop returns, which
            ' happens once the drag ends.
            If OutDrag = True Then
                idata.SetData(Windows.Forms.DataFormats.FileDrop, CType(ifilestocopy.ToArray(GetType(String)), String()))
                cmdNachtragEdit.DoDragDrop(idata, Windows.Forms.DragDropEffects.Copy)
                OutDrag = False
            End If
        End If
    End Sub


#Region "Word"

    ''' <summary>
    ''' Assigning Range.Text removes the bookmark, so it is re-added over the new range; otherwise
    ''' later calls with the same name would find nothing.
    ''' </summary>
    Private Sub Word_Textmarke(ByVal nBookmark As String, ByVal nText As String)
        Try
            ' Selection failures are ignored, as the replacement below works on the range, not the
            ' selection.
            If WordDoc.Bookmarks.Exists(nBookmark) Then
                Try
                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
                Catch
                End Try
            End If

            If WordDoc.Bookmarks.Exists(nBookmark) Then
                Dim rng1 As Object = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                rng1.Text = nText
                WordApp.ActiveDocument.Bookmarks.Add(nBookmark, rng1)
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

    ''' <summary>
    ''' An empty file name does nothing; otherwise the file's content is inserted at the bookmark
    ''' range, with ConfirmConversions False so Word does not prompt.
    ''' </summary>
    Private Sub Word_Baustein(ByVal nBookmark As String, ByVal nFile As String)
        Try
            If nFile = "" Then Exit Sub
            If WordDoc.Bookmarks.Exists(nBookmark) = True Then
                Dim rng1 As Object = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                rng1.InsertFile(nFile, , False)
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

    Private Sub Word_Graphik(ByVal nBookmark As String, ByVal nFile As String)
        Try
            If nFile = "" Then Exit Sub

            If WordDoc.Bookmarks.Exists(nBookmark) = True Then
                Dim rng1 As Object = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                ' The bookmark is re-added over its own range before being selected for the
                ' picture.
                WordApp.ActiveDocument.Bookmarks.Add(nBookmark, rng1)

                Dim rng3 As Object = WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark)
                rng3.Select()

                ' AddPicture with LinkToFile False and SaveWithDocument True embeds the image at
                ' the selection instead of linking to the file.
                WordApp.Selection.InlineShapes.AddPicture(nFile, False, True)
            End If

        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")

        End Try
    End Sub

#End Region

#End Region


End Class
