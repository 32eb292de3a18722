' Fills a Word document through late-bound automation: text, other files and pictures go in at
' named bookmarks, and table rows after a point are removed. Every helper works through the shared
' WordApp and WordDoc objects, so those must be set before any call. Word_Cleanup ends that use by
' quitting or showing Word and then releasing WordApp, so it has to come last. Most helpers catch
' their own errors and show them in a message box instead of rethrowing.
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class TOP_STATUS_RES
  Inherits UserControl

#Region "Word"

  Private Sub Word_Textmarke(ByVal nBookmark As String, ByVal nText As String)
    Try
      If WordDoc.Bookmarks.Exists(nBookmark) Then
        Try
          ' Selection failures are ignored, so the text is still written below.
          WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
        Catch
        End Try
      End If
      If WordDoc.Bookmarks.Exists(nBookmark) Then
        Dim rngTextMarke As Object
        rngTextMarke = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
        ' Writing Range.Text replaces the bookmarked text and removes the bookmark, so it is added
        ' again to cover the new text and can be refilled later.
        rngTextMarke.Text = nText
        WordApp.ActiveDocument.Bookmarks.Add(nBookmark, rngTextMarke)
      End If

    Catch ex As System.Exception
      MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbNewLine & vbNewLine & _
             ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
    End Try
  End Sub

  Private Sub Word_Baustein(ByVal nBookmark As String, ByVal nFile As String)
    Try
      ' An empty file name skips the insert, leaving the bookmark as it is.
      If nFile <> "" Then
        If WordDoc.Bookmarks.Exists(nBookmark) Then
          Dim rngTextMarke As Object
          rngTextMarke = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
          rngTextMarke.InsertFile(nFile, , False)
        End If
      End If

    Catch ex As System.Exception
      MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbNewLine & vbNewLine & _
             ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
    End Try
  End Sub

  Private Sub Word_Graphik(ByVal nBookmark As String, ByVal nFile As String)
    Try
      If nFile <> "" Then
        If WordDoc.Bookmarks.Exists(nBookmark) Then
          Dim rngTextMarke As Object
          rngTextMarke = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
          WordApp.ActiveDocument.Bookmarks.Add(nBookmark, rngTextMarke)
          WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
          ' The picture is embedded rather than linked, at the selected bookmark.
          WordApp.Selection.InlineShapes.AddPicture(nFile, False, True)
        End If
      End If

    Catch ex As System.Exception
      MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbNewLine & vbNewLine & _
             ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
    End Try
  End Sub

  Private Sub Word_DeleteTable(Optional ByVal nBookmark As String = "")
    Try

      If WordDoc.Bookmarks.Exists(nBookmark) Then
        Dim i As Long
        Dim l As Long
        l = WordApp.Selection.Tables(1).Rows.Count - 1
        ' Rows are deleted from the end backwards so the numbers of rows still to delete don't
        ' shift. With 10 rows and Information(13) returning 3, this deletes rows 9 to 4 and keeps
        ' the last row.
        For i = l To WordApp.Selection.Information(13) + 1 Step -1
          WordApp.Selection.Tables(1).Rows(i).Delete()
        Next i
        For Each oC In WordApp.Selection.Tables(1).Rows(1).Cells
          oC.Range.Text = ""
        Next oC
        For Each oC In WordApp.Selection.Tables(1).Rows(2).Cells
          oC.Range.Text = ""
        Next oC
      Else
        Dim i As Long
        Dim l As Long
        l = WordApp.Selection.Tables(1).Rows.Count
        ' Here the last row is included: with 10 rows and 3, rows 10 to 4 go, and row 3 is then
        ' cleared.
        For i = l To WordApp.Selection.Information(13) + 1 Step -1
          WordApp.Selection.Tables(1).Rows(i).Delete()
        Next i

        For Each oC In WordApp.Selection.Tables(1).Rows(WordApp.Selection.Information(13)).Cells
          oC.Range.Text = ""
        Next oC

      End If

    Catch ex As System.Exception
      MsgBox("Fehler beim Löschen einer Tabelle", MsgBoxStyle.Critical, "Word_DeleteTable")
    End Try
  End Sub

  Private Sub Word_Cleanup()

    ' IstGeladen decides whether Word is quit or left open and visible.
    If Not IstGeladen Then
      WordApp.Quit()
    Else
      WordApp.Visible = True
    End If

    WordApp = Nothing

  End Sub

#End Region

End Class
