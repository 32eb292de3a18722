' Fills a Word document through the shared WordApp and WordDoc fields: each bookmark, looked up by
' name, receives text, an inline picture or the contents of another file, and is skipped when it
' is absent or the value is empty. Errors are not rethrown but shown in a message box naming the
' bookmark, so one failed bookmark does not stop the others. Word_Cleanup ends the sequence by
' quitting or showing Word and dropping the WordApp reference, so the other helpers must run
' before it.
Imports System.Math
Imports System.Data.SqlClient
Imports System.Data.Odbc
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports GUI.OfflineFunctions
Imports GUI.Z_FUNC
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Net.Mail
Imports AlignmentMode = System.Drawing.StringAlignment
Imports GUI.ListViewColumnSorter
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports GUI.GUtils
Imports GUI.Firmenstamm
Imports GUI.Echo
Imports GUI.Safe

Partial Public Class AR_NEW_GU
    Inherits System.Windows.Forms.UserControl

    Private Sub Word_Textmarke(ByVal nBookmark As String, ByVal nText As String)
        Try
            If WordDoc.Bookmarks.Exists(nBookmark) Then
                Try
                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()

                Catch ex As Exception
                End Try
            End If
            ' Assigning Range.Text removes the bookmark in Word, so it is added again over the new
            ' text; an empty nText leaves the bookmark and its old content as they are.
            If WordDoc.Bookmarks.Exists(nBookmark) And nText <> "" Then
                Dim rng = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                rng.Text = nText
                WordApp.ActiveDocument.Bookmarks.Add(nBookmark, rng)
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

    Private Sub Word_Graphik(ByVal nBookmark As String, ByVal nFile As String)

        Try

            If nFile <> "" Then
                If WordDoc.Bookmarks.Exists(nBookmark) Then
                    Dim rng = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                    WordApp.ActiveDocument.Bookmarks.Add(nBookmark, rng)
                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()

                    ' The picture goes in at the selection, embedded and saved with the document
                    ' rather than linked to nFile.
                    WordApp.Selection.InlineShapes.AddPicture(nFile, False, True)


                End If
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try

    End Sub

    Private Sub Word_Baustein(ByVal nBookmark As String, ByVal nFile As String)

        Try

            If nFile <> "" Then
                If WordDoc.Bookmarks.Exists(nBookmark) Then
                    Dim rng = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                    ' The file's content is inserted at the bookmark range without a conversion
                    ' prompt.
                    rng.InsertFile(nFile, , False)

                End If
            End If

        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try

    End Sub

    Private Sub Word_Cleanup()
        '// Word-Instanz ggF. beenden und freigeben
        If IstGeladen = False Then
            WordApp.Quit()
        Else
            WordApp.Visible = True
        End If
        WordApp = Nothing
        Cursor = Cursors.Default
    End Sub

End Class
