' Helpers for a user control that fills a Word document through automation and builds HTML table
' text. The Word helpers work on the shared WordApp and WordDoc fields and on Word's current
' selection, so a bookmark or cell must be selected before formatting. Word_Cleanup sets WordApp
' to Nothing, so it has to run after the other Word helpers. The HTML helpers return plain
' strings, and BodyMerge combines them into a page that carries a marker.
Partial Public Class Er_LST_FIBU
    Inherits System.Windows.Forms.UserControl


#Region "Word_Graphik"
    Private Sub Word_Graphik(ByVal nBookmark As String, ByVal nFile As String)
        Try
            ' An empty file name, or a bookmark missing from WordDoc, is skipped without any
            ' message.
            If nFile <> "" Then
                If WordDoc.Bookmarks.Exists(nBookmark) Then
                    Dim lRange As Object = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                    WordApp.ActiveDocument.Bookmarks.Add(nBookmark, lRange)
                    ' Selecting the bookmark places the cursor, so the picture is inserted at the
                    ' bookmark's position.
                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
                    ' With LinkToFile False and SaveWithDocument True, the picture is embedded in
                    ' the document rather than linked.
                    WordApp.Selection.InlineShapes.AddPicture(nFile, False, True)
                End If
            End If
        Catch ex As Exception
            ' Any Word error is shown and then swallowed, so the caller carries on with the next
            ' bookmark.
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString,
                   MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub
#End Region

#Region "Word_Formatierung"
    ''' <summary>
    ''' nFormat picks a style for the current selection. Only cells named Netto, Mwst or Brutto get
    ''' shading or borders. Unknown codes and "WB" leave the selection unchanged.
    ''' </summary>
    Private Sub Word_Formatierung(ByVal nFormat As String, ByVal nZelle As String)
        Select Case nFormat
            Case "1"
                If nZelle = "Netto" Or nZelle = "Mwst" Or nZelle = "Brutto" Then
                    WordApp.Selection.Shading.BackgroundPatternColor = 14277081
                    WordApp.Selection.Font.Bold = True
                    WordApp.Selection.Font.Color = 0
                End If
            Case "SH"
                WordApp.Selection.Font.Color = 0
            Case "UL"
                If nZelle = "Netto" Or nZelle = "Mwst" Or nZelle = "Brutto" Then
                    ' Border index -1 is the top border and -3 the bottom. LineStyle 1 is a single
                    ' line.
                    WordApp.Selection.Borders(-1).LineStyle = 1
                    WordApp.Selection.Borders(-3).LineStyle = 1
                End If
                WordApp.Selection.Font.Color = 0
            Case "U2"
                If nZelle = "Netto" Or nZelle = "Mwst" Or nZelle = "Brutto" Then
                    WordApp.Selection.Borders(-1).LineStyle = 1
                    ' LineStyle 7 gives a double bottom line under the totals.
                    WordApp.Selection.Borders(-3).LineStyle = 7
                End If
                WordApp.Selection.Font.Color = 0
            Case "UO"
                If nZelle = "Netto" Or nZelle = "Mwst" Or nZelle = "Brutto" Then
                    WordApp.Selection.Borders(-1).LineStyle = 1
                End If
                WordApp.Selection.Font.Color = 0
            Case "KU"
                WordApp.Selection.Font.Italic = True
                WordApp.Selection.Font.Color = 0
            Case "RD"
                WordApp.Selection.Font.Color = 255
            Case "N"
                WordApp.Selection.Font.Color = 0
            Case "WB"
        End Select
    End Sub
#End Region

#Region "Word_Cleanup"
    Private Sub Word_Cleanup()
        '' Den ganzen Ramsch wieder sauber aufräumen. Unbedingt aufrufen!
        '' Damit wird verhindert, dass irgendwelcher Mist im Speicher bleibt
        If Not IstGeladen Then
            Try
                WordApp.Quit()
            Catch
            End Try
        Else
            WordApp.Visible = True
        End If
        WordApp = Nothing
        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "HtmlTabZeile"
    ''' <summary>
    ''' The cell values are inserted unchanged, so callers must pass text that is already valid
    ''' HTML.
    ''' </summary>
    Private Function HtmlTabZeile(ByVal z1 As String, ByVal z2 As String) As String
        Return "<tr><td valign=top width=100>" & z1 & "</td><td align=right valign=top width=150>" & z2 & "</td></tr>"
    End Function
#End Region
#Region "HtmlTabZeile4"
    Private Function HtmlTabZeile4(ByVal z1 As String, ByVal z2 As String, ByVal z3 As String, ByVal z4 As String, ByVal z5 As String, ByVal z6 As String) As String
        Return "<tr><td width=200 valign=middle>" & z1 & "</td><td width=100 valign=middle>" & z2 & "</td><td width=90 align=center valign=middle>" & z3 & "</td><td width=80 align=center valign=middle>" & z4 & "</td><td width=100 align=right valign=middle>" & z5 & "</td><td width=90 align=center valign=middle>" & z6 & "</td></tr>"
    End Function
#End Region


#Region "BodyMerge"
    Private Function BodyMerge(ByVal x As String, ByVal y As String) As String
        Dim j, k As Long
        Dim a1, a2 As String

        ' If either part is empty, the other part is returned as is.
        If x = vbNullString Or Len(x) = 0 Then Return y
        If y = vbNullString Or Len(y) = 0 Then Return x

        j = InStr(x.ToUpper, "<BODY")
        ' Without a complete <body ...> tag in x, only y is returned.
        If j <= 0 Then Return y
        k = InStr(CInt(j), x, ">", CompareMethod.Text)
        If k <= 0 Then Return y
        j = InStr(x.ToUpper, "$$$$")
        If j <= 0 Then Return y
        ' For x = "<body>A$$$$B" and y = "Y": j = 8, k = 11, a1 = "<body>A<br>", a2 = "B", so the
        ' result is "<body>A<br>YB". Only the first marker is replaced.
        k = j + 3
        a1 = Mid(x, 1, CInt(k))
        a1 = a1.Replace("$$$$", "<br>")
        a2 = Mid(x, CInt(k + 1))
        Return a1 & y & a2

    End Function

#End Region

End Class
