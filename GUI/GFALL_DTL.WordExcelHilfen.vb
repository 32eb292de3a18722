' Helpers of the GFALL_DTL control that fill Word and Excel templates through the late-bound
' WordApp, WordDoc and ExcelApp objects held by the class, plus a context-menu handler for editing
' code tables. Each Word helper writes at a named bookmark only when the input is non-empty and
' the bookmark exists, and shows a message box on error. The Excel helpers jump to a named range
' and write to, or add to, the active cell. Excel_Cleanup ends the Excel session, so it belongs
' after the Excel writes.
Imports System.Drawing.Printing

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc

Imports VELLENIA
Imports GBO

Partial Public Class GFALL_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Re-adds the bookmark over its own range, selects it, and inserts the image file at the
    ''' selection as an inline picture.
    ''' </summary>
    Private Sub Word_Graphik(ByVal nBookmark As String, ByVal nFile As String)
        '-------------------------------------------------------------------------------------------------------
        Try
            If nFile = "" Then Exit Sub
            If WordDoc.Bookmarks.Exists(nBookmark) = True Then
                Dim nRange
                nRange = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                WordApp.ActiveDocument.Bookmarks.Add(nBookmark, nRange)
                WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
                ' LinkToFile False and SaveWithDocument True embed the picture, so the document
                ' does not depend on the file afterwards.
                WordApp.Selection.InlineShapes.AddPicture(nFile, False, True)
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub
    ''' <summary>
    ''' Inserts the whole content of another document at the bookmark's range. Passing False for
    ''' ConfirmConversions suppresses Word's conversion prompt.
    ''' </summary>
    Private Sub Word_Baustein(ByVal nBookmark As String, ByVal nFile As String)
        '-------------------------------------------------------------------------------------------------------
        Try
            If nFile = "" Then Exit Sub
            If WordDoc.Bookmarks.Exists(nBookmark) = True Then
                Dim nRange
                nRange = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                nRange.InsertFile(nFile, , False)
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

    ''' <summary>
    ''' Builds a DISPLAYBARCODE field so that Word itself renders the QR code from the text.
    ''' </summary>
    Private Sub Word_QRcode(ByVal nBookmark As String, ByVal nQRcode As String)
        '-------------------------------------------------------------------------------------------------------
        Try
            If nQRcode = "" Then Exit Sub
            If WordDoc.Bookmarks.Exists(nBookmark) = True Then
                Dim nRange
                nRange = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                Dim nField
                ' Type -1 lets Word take the field type from the code text. The value is wrapped
                ' in gAZ, and the \q 3 switch sets the QR error-correction level.
                nField = nRange.Fields.Add(nRange, -1, "DISPLAYBARCODE " & gAZ & nQRcode & gAZ & " QR \q 3", False)
                ' Without this update the field would not show the barcode until Word recalculated
                ' it.
                nField.update()
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub
    ''' <summary>
    ''' With an existing value, the text is appended after a space. For example, "Meier" plus "Hans"
    ''' gives "Meier Hans". Any error, such as an unknown name, is silently ignored.
    ''' </summary>
    Private Sub Excel_Textmarke(ByVal nBookmark As String, ByVal nText As String, Optional ByVal nReplace As Boolean = False)
        '-------------------------------------------------------------------------------------------------------
        Try
            ExcelApp.goto(nBookmark)
            If nReplace Or ExcelApp.ActiveCell.Value = "" Then
                ExcelApp.ActiveCell.Value() = nText
            Else
                ExcelApp.ActiveCell.Value() = ExcelApp.ActiveCell.Value() & " " & nText
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True if the write succeeded. Without nReplace it adds to the cell, so 10 plus 2.5
    ''' gives 12.5. A value that cannot be added to a number ends in the Catch and returns False.
    ''' </summary>
    Private Function Excel_Zahlmarke(ByVal nBookmark As String, ByVal nZahl As Decimal, Optional ByVal nReplace As Boolean = False) As Boolean
        '-------------------------------------------------------------------------------------------------------
        Try
            ExcelApp.goto(nBookmark)
            If nReplace Then
                ExcelApp.ActiveCell.Value() = nZahl
            Else
                ExcelApp.ActiveCell.Value() = ExcelApp.ActiveCell.Value() + nZahl
            End If
            Excel_Zahlmarke = True
        Catch ex As Exception
            Excel_Zahlmarke = False
        End Try
    End Function
    Private Sub Excel_Cleanup()
        '-------------------------------------------------------------------------------------------------------
        Try
            ' When IstGeladen is False, Excel is closed. Otherwise it is left open and shown to
            ' the user.
            If Not IstGeladen Then
                ExcelApp.Quit()
            Else
                ExcelApp.Visible = True
            End If
            ' After this, calls to the Excel helpers fail until ExcelApp is assigned again.
            ExcelApp = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
        End Try
    End Sub

    Private Sub context_Code_Popup(sender As Object, e As EventArgs) Handles context_Code.Popup
        '-------------------------------------------------------------------------------------------------------
        Dim nCode As String
        Dim nWert As String
        Dim nFORM As New FormWindow
        Dim nPAGE As New Code_pos_LST_CTPcodename
        Select Case Me.ActiveControl.Name
            Case "txtGFkategorie"
                nCode = "KATEGORIE"
                nWert = CType(txtGFkategorie.Value, String)
        End Select
        ' For any control other than txtGFkategorie, nCode stays Nothing, which VB treats as equal
        ' to "", so nothing opens.
        If nCode = "" Then Exit Sub
        nPAGE.Code_pos_LST_CTPcodename_show(nCode)
        nPAGE.Dock = DockStyle.Fill
        '
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        ' Runs after the mouse position is stored and before it is used, so it can adjust
        ' gMousePosX and gMousePosY.
        CalcWindowPos()
        nFORM.StartPosition = FormStartPosition.Manual
        nFORM.Top = gMousePosY
        nFORM.Left = gMousePosX
        nFORM.Controls.Add(nPAGE)
        nFORM.Height = 488
        nFORM.Width = 384
        nFORM.Text = "   Codetabelle verwalten - " & nCode
        nFORM.ShowDialog()
        nFORM.Dispose()
        ' ShowDialog blocks until the editor closes, so the refreshed table reflects the edits.
        ' The control's list is then rebound and its previous value restored.
        A_BO.RefreshCodetabelle(nCode)
        Select Case Me.ActiveControl.Name
            Case "txtGFkategorie"
                txtGFkategorie.DataSource = A_BO.LadeCodetabelle("KATEGORIE", "A")
                txtGFkategorie.Value = nWert
        End Select
    End Sub

End Class
