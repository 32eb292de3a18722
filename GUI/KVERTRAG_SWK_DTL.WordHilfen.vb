' Event handlers for creating, opening and removing the special-wish document, plus Word
' automation helpers that fill bookmarks with text, file content or pictures and format the
' current selection. A positive number in txtKSKgfnummer marks an existing document, and deleting
' resets it and the stored record to zero. The Word helpers use the shared WordApp and WordDoc
' objects, which must already be open. They check bookmarks on WordDoc but edit the active
' document.
Imports Microsoft.VisualBasic
Imports System.Data
Imports GBO
Imports VELLENIA

Partial Public Class KVERTRAG_SWK_DTL
    Inherits System.Windows.Forms.UserControl

    Private Sub cmdSonderwunschUpdate_Click(sender As Object, e As EventArgs) Handles cmdSonderwunschUpdate.Click
        Try
            ' Zero means no document is linked yet, so editing is refused with a notice.
            If txtKSKgfnummer.Value > 0 Then
                cmdSonderwunschEdit_Click(sender, e)
            Else
                MessageBox.Show("Es wurde noch kein Dokument erstellt", "Sonderwunsch bearbeiten", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "cmdSonderwunschUpdate_Click")
        End Try
    End Sub
    Private Sub cmdSonderwunschDelete_Click(sender As Object, e As EventArgs) Handles cmdSonderwunschDelete.Click
        Try
            If txtKSKgfnummer.Value > 0 Then
                ' rC is a shared field, so the dialog result outlives this handler.
                rC = MessageBox.Show("Bestehendes Dokument löschen ?", "Sonderwunsch bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If rC = DialogResult.Yes Then
                    ' The linked document is removed first, then both the form fields and the
                    ' stored record are zeroed so the row no longer points to it.
                    A_BO.Geschäftsfall_löschen(txtKSKgfnummer.Value, 0)
                    txtKSKgfnummer.Value = 0
                    txtKSKgfnrpos.Value = 0
                    txtKSKstoreid.Value = 0

                    Dim tBO1 As New KVERTRAG_SWK With {
                        .KSKvertragsnr = txtKSKvertragsnr.Value,
                        .KSKswnr = txtKSKswnr.Value,
                        .KSKgfnummer = 0,
                        .KSKgfnrpos = 0,
                        .KSKstoreid = 0
                    }
                    ' Only the contract and wish numbers identify the row. The three document
                    ' fields are written as zero.
                    tBO1.Update_KVERTRAG_SWK_GF(tBO1)
                End If
            Else
                MessageBox.Show("Es wurde noch kein Dokument erstellt", "Sonderwunsch bearbeiten", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "cmdSonderwunschDelete_Click")
        End Try
    End Sub
    ''' <summary>
    ''' Handler for generated menu entries. dxSW becomes the sender's zero-based index plus one, so
    ''' index 0 selects 1. The caption is swapped while cmdSonderwunschNeu_Click runs and put back
    ''' afterwards.
    ''' </summary>
    Private Sub cmdSonderwunschNeu_Sub_Click(sender As Object, e As EventArgs)
        Dim tText As String = sender.text
        dxSW = sender.index + 1
        sender.text = "Dokument neu erstellen"
        cmdSonderwunschNeu_Click(sender, e)
        sender.text = tText
    End Sub
    ''' <summary>
    ''' Replaces a bookmark's content with nText. A missing bookmark is skipped silently. Any error
    ''' is only shown, so the caller carries on with the next bookmark.
    ''' </summary>
    Private Sub Word_Textmarke(nBookmark As String, nText As String)
        Dim e_Bookmark As Object
        Dim e_Range As Object
        Dim e_Exists As Boolean
        Try
            e_Exists = WordDoc.Bookmarks.Exists(nBookmark)
            If e_Exists Then
                ' A failed selection is ignored on purpose, and the existence check below is
                ' repeated.
                Try
                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
                Catch
                End Try
            End If
            e_Exists = WordDoc.Bookmarks.Exists(nBookmark)
            If e_Exists Then
                e_Bookmark = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                e_Bookmark.Text = nText
                ' Assigning Range.Text drops the bookmark in Word, so it is added again over the
                ' new text to allow refilling later.
                e_Range = WordApp.ActiveDocument.Bookmarks.Add(nBookmark, e_Bookmark)
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Inserts the content of nFile at the bookmark. An empty file name or a missing bookmark does
    ''' nothing.
    ''' </summary>
    Private Sub Word_Baustein(nBookmark As String, nFile As String)
        Dim e_Bookmark As Object
        Dim e_Exists As Boolean
        Try
            If nFile <> "" Then
                e_Exists = WordDoc.Bookmarks.Exists(nBookmark)
                If e_Exists Then
                    e_Bookmark = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                    ' The third argument turns off the conversion confirmation prompt.
                    e_Bookmark.InsertFile(nFile, , False)
                End If
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Inserts the picture from nFile at the bookmark by re-anchoring the bookmark, selecting it
    ''' and adding an inline shape at the selection.
    ''' </summary>
    Private Sub Word_Graphik(nBookmark As String, nFile As String)
        Dim e_Bookmark As Object
        Dim e_Range As Object
        Dim e_Exists As Boolean
        Try
            If nFile <> "" Then
                e_Exists = WordDoc.Bookmarks.Exists(nBookmark)
                If e_Exists Then
                    e_Bookmark = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                    e_Range = WordApp.ActiveDocument.Bookmarks.Add(nBookmark, e_Bookmark)
                    e_Bookmark = WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark)
                    e_Bookmark.Select()
                    With WordApp.Selection
                        ' The picture is embedded rather than linked, so it stays in the document
                        ' without the source file.
                        .InlineShapes.AddPicture(nFile, False, True)
                    End With
                End If
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Applies a format code to the current Word selection. Codes 1 and UL only act on the Netto,
    ''' Mwst and Brutto cells, while SH and KU act on any cell.
    ''' </summary>
    Private Sub Word_Formatierung(nFormat As String, nZelle As String)
        Select Case nFormat
            Case "1"
                If nZelle = "Netto" Or nZelle = "Mwst" Or nZelle = "Brutto" Then
                    WordApp.Selection.Shading.BackgroundPatternColor = RGB(217, 217, 217) 'wdColorGray10
                    WordApp.Selection.Font.Bold = True
                End If
            Case "SH"
                WordApp.Selection.Shading.BackgroundPatternColor = RGB(217, 217, 217) 'wdColorGray10
            Case "UL"
                If nZelle = "Netto" Or nZelle = "Mwst" Or nZelle = "Brutto" Then
                    WordApp.Selection.Borders(-1).LineStyle = 1
                    WordApp.Selection.Borders(-3).LineStyle = 1
                End If
            Case "KU"
                WordApp.Selection.Font.Italic = True
            ' N and WB are accepted but change nothing here.
            Case "N" ' nur Nummerisch
            Case "WB" ' nur GKO = 1
        End Select
    End Sub
End Class
