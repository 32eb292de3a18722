' Word automation helpers, drag-and-drop for the two edit buttons, a currency rounding helper and
' an event-args wrapper. The Word helpers all work on the current WordApp selection or the WordDoc
' bookmarks, so a document must be open and positioned before they are called, and Word_Cleanup
' ends that session. Files dropped on a button are routed by the button's name to
' cmdVertragLoad_Click or cmdNachtragLoad_Click. Dragging out of a button goes MouseDown, which
' stores PrevMouse, then MouseMove, which uses PrevMouse and the OutDrag flag.
Imports VELLENIA.syKonstanten
Imports System.Math
Imports VELLENIA
Imports GBO
Imports Infragistics.Win.UltraWinButtonPanel

Partial Public Class WVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Puts the picture in nFile into the document at bookmark nBookmark. An empty nFile or a
    ''' missing bookmark does nothing, and any Word error is shown with the bookmark name instead of
    ''' being raised.
    ''' </summary>
    Private Sub Word_Graphik(ByVal nBookmark As String, ByVal nFile As String)
        Dim objW As Object
        Dim objB As Object, objt As Object, objF As Object

        Try
            If nFile <> "" Then

                objB = WordDoc.Bookmarks
                objW = objB.Exists(nBookmark)
                If objW Then
                    objt = WordApp.ActiveDocument.Bookmarks(nBookmark)
                    objW = objt.Range
                    ' Adds the bookmark again over the range it already covers, so the bookmark
                    ' can still be selected by name on the next line.
                    WordApp.ActiveDocument.Bookmarks.Add(nBookmark, objW)

                    'Füllung ersetzen
                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
                    objF = WordApp.Selection.InlineShapes
                    ' Word's AddPicture takes LinkToFile False and SaveWithDocument True, so the
                    ' picture is embedded at the selection, not linked to the file.
                    objF.AddPicture(nFile, False, True)
                End If
            End If

            GoTo ENDE

        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try

ENDE:
    End Sub

    ''' <summary>
    ''' Formats the current selection by format code: "1" shades and bolds, "UL" sets top and bottom
    ''' borders, but only when nZelle is Netto, Mwst or Brutto. "SH" shades and "KU" sets italics
    ''' for any cell. "N", "WB" and any other code change nothing.
    ''' </summary>
    Private Sub Word_Formatierung(ByVal nFormat As String, ByVal nZelle As String)
        Select Case nFormat
            Case "1"
                If nZelle = "Netto" Or nZelle = "Mwst" Or nZelle = "Brutto" Then
                    WordApp.Selection.Shading.BackgroundPatternColor = 14277081
                    WordApp.Selection.Font.Bold = True
                End If
            Case "SH"
                WordApp.Selection.Shading.BackgroundPatternColor = 14277081
            Case "UL"
                If nZelle = "Netto" Or nZelle = "Mwst" Or nZelle = "Brutto" Then
                    WordApp.Selection.Borders(-1).LineStyle = 1 'wdLineStyleSingle
                    WordApp.Selection.Borders(-3).LineStyle = 1 'wdLineStyleSingle
                End If
            Case "KU"
                WordApp.Selection.Font.Italic = True
            Case "N"
            Case "WB"
        End Select

    End Sub

    ''' <summary>
    ''' Shared, so it uses the shared WordApp and WordDoc and acts on the first table of the current
    ''' selection.
    ''' </summary>
    Public Shared Sub Word_DeleteTable(Optional ByVal nBookmark As String = "")
        Dim objW As Object
        Dim objB As Object
        Dim objt As Object

        Try

            objB = WordDoc.Bookmarks
            objW = objB.Exists(nBookmark)
            If objW Then
                'Alle !! bis auf die  erste Zeile löschen
                For Z As Long = WordApp.Selection.Tables(1).Rows.Count - 1 To WordApp.Selection.Information(13) + 1 Step -1
                    objt = WordApp.Selection.Tables(1).Rows(Z)
                    objt.Delete()
                Next Z

                'Alle Cells der ersten und zweiten Zeile leeren
                For Each objC In WordApp.Selection.Tables(1).Rows(1).Cells
                    objC.Range.Text = ""
                Next objC
                For Each objC In WordApp.Selection.Tables(1).Rows(2).Cells
                    objC.Range.Text = ""
                Next
            Else
                'Alle bis auf die erste Zeile löschen
                For Z As Long = WordApp.Selection.Tables(1).Rows.Count To WordApp.Selection.Information(13) + 1 Step -1
                    objt = WordApp.Selection.Tables(1).Rows(Z)
                    objt.Delete()
                Next Z

                'Alle Cells der ersten Zeile löschen
                For Each objC In WordApp.Selection.Tables(1).Rows(WordApp.Selection.Information(13)).Cells
                    objC.Range.Text = ""
                Next
            End If

        Catch ex As Exception
            MsgBox("Fehler beim Löschen einer Tabelle", MsgBoxStyle.Critical, "Word_DeleteTable")
        End Try

    End Sub

    ''' <summary>
    ''' Quits Word when IstGeladen is False, otherwise leaves Word open and visible. WordApp is then
    ''' Nothing in both cases, so later Word calls need a new instance.
    ''' </summary>
    Private Sub Word_Cleanup()
        If IstGeladen = False Then
            WordApp.Quit()
        Else
            WordApp.Visible = True
        End If

        WordApp = Nothing
        Me.Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' Offers Copy for dropped files and for FileGroupDescriptor data, with or without
    ''' FileContents. Anything else gets None, so the drop is refused.
    ''' </summary>
    Private Sub cmdVertragEdit_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles cmdNachtragEdit.DragEnter, _
                                                                                                                        cmdVertragEdit.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            'Das Datenobjekt enthält eine Datei
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") AndAlso e.Data.GetDataPresent("FileContents") Then
            'Das Datenobjekt ist kein .Net-Datenobjekt sondern z.B. von Outlook
            'und enthält eine Datei
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") Then
            ' Das Datenobjekt ist eine Outlook Mail
            e.Effect = DragDropEffects.Copy
        Else
            'Das Objekt wird nicht unterstützt
            e.Effect = DragDropEffects.None
        End If

    End Sub

    ''' <summary>
    ''' A drop holding only FileGroupDescriptor without FileContents matches neither branch, so
    ''' nothing is loaded.
    ''' </summary>
    Private Sub cmdVertragEdit_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles cmdNachtragEdit.DragDrop, _
                                                                                                                       cmdVertragEdit.DragDrop
        Dim werte() As String = Nothing

        Try
            If e.Data.GetDataPresent(DataFormats.FileDrop, False) Then
                werte = CType(e.Data.GetData(DataFormats.FileDrop), String())
                For Each File As String In werte
                    If sender.name = "cmdVertragEdit" Then cmdVertragLoad_Click("DragDrop", Nothing, File)
                    If sender.name = "cmdNachtragEdit" Then cmdNachtragLoad_Click("DragDrop", Nothing, File)
                    ' Only the first dropped file is loaded.
                    Exit For
                Next

            ElseIf e.Data.GetDataPresent("FileGroupDescriptor") AndAlso e.Data.GetDataPresent("FileContents") Then
                Dim ds As System.IO.Stream
                ds = CType(e.Data.GetData("FileGroupDescriptor"), System.IO.Stream)

                Dim b(511) As Byte
                ' Reads the descriptor into a 512-byte buffer. The file name is taken from byte 76
                ' onward, one byte per character, up to the first zero byte.
                ds.Read(b, 0, 512)
                Dim sb As New System.Text.StringBuilder("")
                Dim i As Integer = 76
                Do Until b(i) = 0
                    sb.Append(Convert.ToChar(b(i)))
                    i += 1
                Loop
                ds.Close()

                ' GetFileName keeps only the last part of the name, so the temp file always lands
                ' in the temp folder under gUserApplPath.
                Dim Datei As String = gUserApplPath & "\temp\" & System.IO.Path.GetFileName(sb.ToString)
                Dim ms As System.IO.MemoryStream
                ms = CType(e.Data.GetData("FileContents", True), System.IO.MemoryStream)

                If Not ms Is Nothing Then
                    Dim buffer() As Byte
                    ReDim buffer(CInt(ms.Length - 1))
                    ms.Position = 0
                    ' Copies the whole memory stream to a new file. FileMode.Create overwrites a
                    ' file of the same name.
                    ms.Read(buffer, 0, CInt(ms.Length))
                    Dim fs As New System.IO.FileStream(Datei, System.IO.FileMode.Create)
                    fs.Write(buffer, 0, buffer.Length)
                    fs.Close()
                End If
                Dim file As New System.IO.FileInfo(Datei)
                If file.Exists Then
                    If sender.name = "cmdVertragEdit" Then cmdVertragLoad_Click("DragDrop", Nothing, Datei)
                    If sender.name = "cmdNachtragEdit" Then cmdNachtragLoad_Click("DragDrop", Nothing, Datei)
                    ' The temp file is deleted right after the load handler returns, so that
                    ' handler must finish using the file first.
                    file.Delete()
                Else
                    MsgBox("Fehler beim Erstellen der temp. Datei", MsgBoxStyle.OkOnly, "DragDrop")
                End If

            End If
        Catch ex As Exception
            MsgBox("Fehler beim Erstellen der temp. Datei: " & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.OkOnly, "DragDrop")
            GoTo ENDE
        End Try

ENDE:

    End Sub

    Private Sub cmdVertragEdit_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdNachtragEdit.MouseDown, _
                                                                                                                        cmdVertragEdit.MouseDown

        ' Stores the press so MouseMove can tell whether the left button was down when the drag
        ' began.
        PrevMouse = e

    End Sub

    Private Sub cmdVertragEdit_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdNachtragEdit.MouseMove, _
                                                                                                                        cmdVertragEdit.MouseMove

        ' A drag starts only while the left button is held, both at the stored press and now.
        If PrevMouse IsNot Nothing AndAlso PrevMouse.Button = Windows.Forms.MouseButtons.Left AndAlso e.Button = Windows.Forms.MouseButtons.Left Then
            Dim objGFAL As New GFALL
            Dim objSTOR As New MIVILOR
            Dim objData As New System.Windows.Forms.DataObject
            Dim FilePath As New ArrayList

            Select Case sender.Name
                Case "cmdVertragEdit"
                    ' A number of 0 means no record is linked, so no drag starts.
                    If txtWVgfnummer.Value = 0 Then
                        Exit Sub
                    End If
                    objGFAL = objGFAL.Read_GFALL(txtWVgfnummer.Value)
                Case "cmdNachtragEdit"
                    If txtWVgfnummer2.Value = 0 Then
                        Exit Sub
                    End If
                    objGFAL = objGFAL.Read_GFALL(txtWVgfnummer2.Value)
            End Select
            If objGFAL Is Nothing Then
                Exit Sub
            End If

            ' The stored file is found through the record's GFAstoreid. A missing record ends the
            ' handler without dragging.
            objSTOR = objSTOR.Read_MIVILOR(objGFAL.GFAstoreid)
            If objSTOR Is Nothing Then
                Exit Sub
            End If


            ' OutDrag is set only when the stored file is present under gFilePath.
            If FileExists(gFilePath & objSTOR.STfilename) Then
                OutDrag = True
                FilePath.Add(xFilePath(gFilePath & objSTOR.STfilename))
            End If

            If OutDrag = True Then
                objData.SetData(DataFormats.FileDrop, CType(FilePath.ToArray(GetType(String)), String()))
                ' DoDragDrop does not return until the drag ends, so OutDrag is reset only after
                ' the drop or cancel.
                cmdVertragEdit.DoDragDrop(objData, DragDropEffects.Copy)
                OutDrag = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns the value unchanged unless gPJwcd is "CHF". For CHF it rounds value times 20 and
    ''' divides by 20, giving steps of 0.05: 12.37 × 20 = 247.4, which rounds to 247, and 247 / 20 =
    ''' 12.35.
    ''' </summary>
    Private Function Runden(ByVal nWert As Double) As Double
        If syKonstanten.gPJwcd <> "CHF" Then
            Runden = nWert
        Else
            Runden = syFunktionen.MathRound(nWert * 20, 0) / 20
        End If
    End Function

End Class

''' <summary>
''' Event arguments that carry one WVERTRAG instance, which handlers read through WVERTRAG_Get.
''' </summary>
Public Class WVERTRAG_Args
    Inherits EventArgs

    ''' <summary>
    ''' The instance made here is replaced by the one passed to the constructor.
    ''' </summary>
    Protected mWVERTRAG As New WVERTRAG
    Public Sub New(ByVal WVERTRAG As WVERTRAG)
        mWVERTRAG = WVERTRAG
    End Sub
    Function WVERTRAG_Get() As WVERTRAG
        Return mWVERTRAG
    End Function
End Class
