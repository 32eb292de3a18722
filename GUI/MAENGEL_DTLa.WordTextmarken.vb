' Fills bookmarks in an open Word document with text, pictures or the contents of other files,
' shows any error in a message box that names the bookmark, and closes or hands back Word through
' Word_Cleanup. Every helper checks the bookmark on WordDoc but edits through
' WordApp.ActiveDocument, so both must refer to the same document. A second part lets the form
' button be dragged out as a file: MouseDown stores the event in PrevMouse, and MouseMove starts a
' copy drag of the form file while the left button stays down.
Imports VELLENIA.syFunktionen
Imports GCON.sySqLobj
Imports VELLENIA.syKonstanten
Imports GCON.syMIMTypes
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinListView
Imports System.IO.File
Imports System.Net.WebRequestMethods
Imports VELLENIA

Partial Public Class MAENGEL_DTLa
    Inherits System.Windows.Forms.UserControl

#Region " Vom Windows Form-Designer generierter Code "

#End Region


    Private Sub Word_Textmarke(ByVal nBookmark As String, ByVal nText As String)
        Try

            ' Selecting the bookmark is best effort; a failure here is ignored and does not stop
            ' the text replacement below.
            If WordDoc.Bookmarks.Exists(nBookmark) Then
                Try
                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
                Catch ex As Exception
                End Try
            End If

            ' If nText is empty, the bookmark keeps its current content.
            If WordDoc.Bookmarks.Exists(nBookmark) And nText <> "" Then
                Dim rng As Object
                rng = Me.WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                ' Assigning the range's text replaces the bookmark content. Adding the bookmark
                ' again over rng keeps it around the new text, so it can be filled again later.
                rng.Text = nText
                Me.WordApp.ActiveDocument.Bookmarks.Add(nBookmark, rng)
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbNewLine & vbNewLine & _
                   ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub
    Private Sub Word_Graphik(ByVal nBookmark As String, ByVal nFile As String)
        Try
            ' An empty file name skips the bookmark quietly.
            If nFile <> "" Then
                If WordDoc.Bookmarks.Exists(nBookmark) Then

                    Dim rng As Object
                    rng = Me.WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                    WordApp.ActiveDocument.Bookmarks.Add(nBookmark, rng)
                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
                    ' The picture goes in at the selection, which is the bookmark range selected
                    ' above. It is embedded rather than linked to the file.
                    WordApp.Selection.InlineShapes.AddPicture(nFile, False, True)
                End If
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbNewLine & vbNewLine & _
                   ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub
    Private Sub Word_Baustein(ByVal nBookmark As String, ByVal nFile As String)
        Try
            If nFile <> "" Then
                If WordDoc.Bookmarks.Exists(nBookmark) Then

                    Dim rng As Object
                    rng = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                    ' The file's content is inserted into the bookmark's range.
                    rng.InsertFile(nFile, , False)
                End If
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbNewLine & vbNewLine & _
                   ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub
    Private Sub Word_Cleanup()
        ' If IstGeladen is set, Word is left open and made visible; otherwise it is closed. Either
        ' way the reference is dropped, so WordApp must be set again before the helpers above run.
        If IstGeladen Then
            WordApp.Visible = True
        Else
            WordApp.Quit()
        End If
        WordApp = Nothing

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdFormblatt_MouseDown(sender As Object, e As MouseEventArgs) Handles cmdFormblatt.MouseDown
        PrevMouse = e
    End Sub


    Private Sub cmdFormblatt_MouseMove(sender As Object, e As MouseEventArgs) Handles cmdFormblatt.MouseMove
        ' A drag starts only after a left-button press has been recorded and the button is still
        ' held.
        If PrevMouse IsNot Nothing AndAlso PrevMouse.Button = MouseButtons.Left Then
            If e.Button = MouseButtons.Left Then
                Dim objStore As New GBO.MIVILOR
                Dim neuesObjekt As New DataObject
                Dim namen As New ArrayList
                objStore = objStore.Read_MIVILOR(txtMNGformblatt.Value)
                If objStore Is Nothing Then Return

                ' If the form file does not exist, no drag starts.
                If FileExists(gFilePath & objStore.STfilename) Then
                    OutDrag = True
                    namen.Add(xFilePath(gFilePath & objStore.STfilename))
                End If

                If OutDrag Then
                    neuesObjekt.SetData(DataFormats.FileDrop, namen.ToArray(GetType(String)))
                    ' DoDragDrop blocks until the drop ends, and OutDrag is then cleared for the
                    ' next drag.
                    cmdFormblatt.DoDragDrop(neuesObjekt, DragDropEffects.Copy)
                    OutDrag = False
                End If
            End If
        End If
    End Sub

End Class
