' Fills named bookmarks in a Word document through late-bound COM calls on the shared WordApp and
' WordDoc fields, inserting text, a picture or a whole file at each bookmark, and afterwards
' either quits Word or shows it. Each insert routine catches its own errors and reports them in a
' message box that names the bookmark, rather than throwing to the caller. The control also starts
' a file drag from the form button and copies one address number into another field on
' double-click.
Imports GBO, VELLENIA, GUI.Strings
Imports System.Net.Mail, System.Xml
Imports Infragistics.Win.UltraWinTabControl
Imports Vintasoft.Imaging.Printing

Partial Public Class MAENGEL_DTL
    Inherits System.Windows.Forms.UserControl

    'Word

    Private Sub Word_Textmarke(ByVal nBookmark As String, ByVal nText As String)
        Try
            Dim xTextmarke As Object

            If WordDoc.Bookmarks.Exists(nBookmark) Then
                ' Failure to select the bookmark is swallowed so the text step below still runs.
                Try
                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
                Catch ex As System.Exception
                End Try
            End If

            ' Assigning Range.Text over a bookmark deletes the bookmark, so it is re-added around
            ' the new text to keep the name usable; empty text leaves the bookmark untouched.
            If WordDoc.Bookmarks.Exists(nBookmark) And nText <> "" Then
                xTextmarke = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                xTextmarke.Text = nText

                WordApp.ActiveDocument.Bookmarks.Add(nBookmark, xTextmarke)
            End If

        Catch ex As System.Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try

    End Sub

    Private Sub Word_Graphik(ByVal nBookmark As String, ByVal nFile As String)
        Try
            Dim xTextmarke As Object

            If nFile <> "" Then
                If WordDoc.Bookmarks.Exists(nBookmark) Then
                    xTextmarke = WordApp.ActiveDocument.Bookmarks(nBookmark).Range

                    WordApp.ActiveDocument.Bookmarks.Add(nBookmark, xTextmarke)

                    WordApp.ActiveDocument.Range().Bookmarks.Item(nBookmark).Select()
                    ' The picture goes in at the selection as an inline shape stored in the
                    ' document rather than linked to the file.
                    WordApp.Selection.InlineShapes.AddPicture(nFile, False, True)
                End If
            End If

        Catch ex As System.Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

    Private Sub Word_Baustein(ByVal nBookmark As String, ByVal nFile As String)
        Try
            Dim xTextmarke As Object

            If nFile <> "" Then
                If WordDoc.Bookmarks.Exists(nBookmark) Then
                    xTextmarke = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                    ' The third argument turns off the conversion prompt, so the file's content is
                    ' inserted at the bookmark without a dialog.
                    xTextmarke.InsertFile(nFile, , False)
                End If
            End If

        Catch ex As System.Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

    Private Sub Word_Cleanup()
        ' When IstGeladen is False Word is closed; otherwise it is made visible so the filled
        ' document stays open for the user.
        If IstGeladen = False Then
            WordApp.Quit()
        Else
            WordApp.Visible = True
        End If

        WordApp = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    'Drag&Drop MAENGEL_DTL

    Private Sub cmdFormblatt_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmdFormblatt.MouseDown
        ' Stored so MouseMove can require that the drag began with a left-button press.
        PrevMouse = e
    End Sub

    Private Sub cmdFormblatt_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmdFormblatt.MouseMove
        If PrevMouse IsNot Nothing AndAlso PrevMouse.Button = MouseButtons.Left AndAlso e.Button = MouseButtons.Left Then
            Dim xMIVILOR As New GBO.MIVILOR
            Dim data As New DataObject
            Dim files As New ArrayList

            xMIVILOR = xMIVILOR.Read_MIVILOR(txtMNGformblatt.Value)
            If xMIVILOR IsNot Nothing Then
                ' OutDrag is set only when the template file exists, so a missing file never
                ' starts a drag.
                If VELLENIA.syFunktionen.FileExists(VELLENIA.syKonstanten.gFilePath & xMIVILOR.STfilename) Then
                    OutDrag = True
                    files.Add(VELLENIA.syFunktionen.xFilePath(VELLENIA.syKonstanten.gFilePath & xMIVILOR.STfilename))
                End If

                If OutDrag Then
                    data.SetData(DataFormats.FileDrop, DirectCast(files.ToArray(GetType(String)), String()))

                    cmdFormblatt.DoDragDrop(data, DragDropEffects.Copy)
                    ' DoDragDrop returns only after the drop finishes, so the flag is reset for
                    ' the next drag.
                    OutDrag = False
                End If
            End If
        End If
    End Sub

    Private Sub txtMNGadnrERL_DoubleClick(sender As Object, e As EventArgs) Handles txtMNGadnrERL.DoubleClick
        ' Zero means no address, so an empty source never overwrites the target.
        If txtMNGadnr.Value <> 0 Then
            txtMNGadnrERL.Value = txtMNGadnr.Value
        End If
    End Sub
End Class
