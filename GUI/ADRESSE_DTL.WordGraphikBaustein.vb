' Inserts a picture or a text file at a named Word bookmark through late-bound Word objects, and
' opens a modal form hosting an address detail control seeded with a given address. Both Word
' methods check the bookmark on WordDoc but change WordApp.ActiveDocument, so the two must be the
' same document. Errors are shown in a message box and never passed to the caller.
Option Strict Off

Imports GBO
Imports OleDb
Imports VELLENIA

Partial Public Class ADRESSE_DTL
    Inherits System.Windows.Forms.UserControl

    '==========================================================================================================
    '========== Über Word: eine Graphikdatei in ein Bookmark einfügen
    '========== Voraussetzung Microsoft Word muss auf dem Rechner vorhanden sein
    Private Sub Word_Graphik(ByVal nBookmark As String, ByVal nFile As String)
        Try
            ' An empty file name or a missing bookmark skips the insert without any message.
            If nFile <> "" Then
                If WordDoc.Bookmarks.Exists(nBookmark) Then
                    'Bookmark wird neu angelegt und anschließend markiert
                    Dim BMRange As Object = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                    WordApp.ActiveDocument.Bookmarks.Add(nBookmark, BMRange)
                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
                    ' The picture goes in at the selection, is not linked to the file and is saved
                    ' with the document.
                    WordApp.Selection.InlineShapes.AddPicture(nFile, False, True)
                End If
            End If

        Catch ex As Exception
            ' ex.ToString also puts the stack trace into the message.
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

    '==========================================================================================================
    '========== Über Word: eine Textdatei in ein Bookmark einfügen
    '========== Voraussetzung Microsoft Word muss auf dem Rechner vorhanden sein
    Private Sub Word_Baustein(ByVal nBookmark As String, ByVal nFile As String)
        'WICHTIG: Die eingefügten Textfile *.txt müssen im ANSI-Zeichensatz sein

        Try
            If nFile <> "" Then
                If WordDoc.Bookmarks.Exists(nBookmark) Then
                    Dim BMRange As Object = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                    ' The file contents are inserted at the bookmark range, with no conversion
                    ' prompt.
                    BMRange.InsertFile(nFile, , False)
                End If
            End If

        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub


End Class

Public Class ADRESSE_DTL_new

    ''' <summary>
    ''' Builds the form, hosts the detail control in it, and runs the dialog to the end before
    ''' returning.
    ''' </summary>
    Public Sub New(ByVal rAD As GBO.ADRESSE)

        Dim VE_Args As New GUI.ADRESSE_Args(rAD)
        Dim newGui As New GUI.FormWindow
        Dim oADRESSE_DTL As New GUI.ADRESSE_DTL

        newGui.Controls.Add(oADRESSE_DTL)

        newGui.Text = "   Neuanlage aus Bankenstamm"

        oADRESSE_DTL.ADRESSE_DTL_show("", VE_Args, 0, False)

        newGui.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so this releases it.
        newGui.Dispose()

    End Sub
End Class

Public Class ADRESSE_Args
    Inherits EventArgs

    Protected mADRESSE As New ADRESSE

    Public Function ADRESSE_Get() As ADRESSE
        Return mADRESSE
    End Function

    Public Sub New(ByVal ADRESSE As ADRESSE)
        ' The instance created by the field initializer is replaced, and ADRESSE_Get returns this
        ' same passed-in object.
        mADRESSE = ADRESSE
    End Sub

End Class
