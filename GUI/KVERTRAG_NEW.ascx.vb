' Holds the helpers behind a contract user control: a fraction-string formatter, shared routines
' that fill bookmarks in a Word document, and the routine that opens the record editor. The Word
' routines all work on the shared WordDoc and WordApp objects, which must be set before any of
' them is called. Word_Cleanup should come last, because it clears WordApp. Update_Record loads a
' record through GBO.TOPS and shows a TOP_DTL control in a modal FormWindow. It refreshes the
' units only when gCmdRC is "ok" afterwards.
Imports GBO
Imports VELLENIA.syKonstanten
Imports GCON.Strings
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Globalization.CultureInfo

Partial Public Class KVERTRAG_NEW
    Inherits System.Windows.Forms.UserControl

#Region "Declarations"

#End Region

#Region "MEA Editor"
    ''' <summary>
    ''' Builds "numerator/denominator" plus the suffix "stel". Both numbers follow the current
    ''' culture: under en-US, 25.5 and 10000 give "25.5/10,000stel", and under de-DE they give
    ''' "25,5/10.000stel".
    ''' </summary>
    Public Shared Function MEAaufbereitet(ByVal nGB As Double, ByVal nBAS As Long) As String

        Dim nGBS, nBASS As String

        nGBS = nGB.ToString
        nBASS = Format(nBAS, "##,##0")

        MEAaufbereitet = nGBS & "/" & nBASS & "stel"

    End Function
#End Region

    Public Shared Sub Word_Textmarke(ByVal nBookmark As String, ByVal nText As String)

        Try
            ' The bookmark is selected first, and any error from that selection is ignored so the
            ' text replacement below still runs.
            If WordDoc.Bookmarks.Exists(nBookmark) Then
                Try
                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()

                Catch ex As Exception
                End Try
            End If

            If WordDoc.Bookmarks.Exists(nBookmark) Then
                Dim rng As Object = WordApp.ActiveDocument.Bookmarks(nBookmark).Range()
                ' Setting the range text removes the bookmark in Word, so it is added again over
                ' the new text, and later calls can still find it.
                rng.Text = nText
                WordApp.ActiveDocument.Bookmarks.Add(nBookmark, rng)
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try

    End Sub

    Private Shared Sub Word_Baustein(ByVal nBookmark As String, ByVal nFile As String)

        Try
            ' An empty file name skips the insert without an error.
            If nFile <> "" Then
                If WordDoc.Bookmarks.Exists(nBookmark) Then
                    Dim rng As Object = WordApp.ActiveDocument.Bookmarks(nBookmark).Range()
                    rng.InsertFile(nFile, , False)
                End If
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try

    End Sub

    Public Shared Sub Word_Graphik(ByVal nBookmark As String, ByVal nFile As String)

        Try
            If nFile <> "" Then
                If WordDoc.Bookmarks.Exists(nBookmark) Then
                    Dim rng As Object = WordApp.ActiveDocument.Bookmarks(nBookmark).Range()
                    ' The bookmark is re-added and selected because the picture goes in at the
                    ' current selection, not at the bookmark's range object.
                    WordApp.ActiveDocument.Bookmarks.Add(nBookmark, rng)
                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()

                    WordApp.Selection.InlineShapes.AddPicture(nFile, False, True)
                End If
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try

    End Sub

    ''' <summary>
    ''' Always works on the first table of the current selection; the bookmark only decides which
    ''' trimming branch runs.
    ''' </summary>
    Public Shared Sub Word_DeleteTable(Optional nBookmark As String = "")

        Try
            Dim i As Long

            Dim rngcell As Object

            If WordDoc.Bookmarks.Exists(nBookmark) Then

                ' Keeps the table's last row. With 8 rows and the selection in row 3, rows 7 down
                ' to 4 are deleted, and rows 1 and 2 are then blanked.
                Dim istart As Long = WordApp.Selection.Tables(1).Rows.Count - 1

                Dim iend As Long = WordApp.Selection.Information(Microsoft.Office.Interop.Word.WdInformation.wdStartOfRangeRowNumber) + 1

                ' Deleting from the bottom up keeps the remaining row indices valid.
                For i = istart To iend Step -1

                    WordApp.Selection.Tables(1).Rows(i).Delete()

                Next

                For Each rngcell In WordApp.Selection.Tables(1).Rows(1).Cells

                    rngcell.Range.Text = ""

                Next

                For Each rngcell In WordApp.Selection.Tables(1).Rows(2).Cells

                    rngcell.Range.Text = ""

                Next

            Else
                ' Deletes every row below the selection's row, so with 8 rows and the selection in
                ' row 3, rows 8 to 4 go, and the selected row is then blanked.
                Dim istart As Long = WordApp.Selection.Tables(1).Rows.Count()

                Dim iend As Long = WordApp.Selection.Information(Microsoft.Office.Interop.Word.WdInformation.wdStartOfRangeRowNumber) + 1

                For i = istart To iend Step -1

                    WordApp.Selection.Tables(1).Rows(i).Delete()

                Next

                With WordApp.Selection.Tables(1).Rows(WordApp.Selection.Information(Microsoft.Office.Interop.Word.WdInformation.wdStartOfRangeRowNumber))

                    For Each rngcell In .Cells

                        rngcell.Range.Text = ""

                    Next

                End With

            End If
        Catch ex As Exception

            MsgBox("Fehler beim Löschen einer Tabelle", MsgBoxStyle.Critical, "Word_DeleteTable")

        End Try

    End Sub

    Public Shared Sub Word_Cleanup()

        ' When IstGeladen is false Word is closed; otherwise it is left open and shown.
        If IstGeladen = False Then
            WordApp.Quit()
        Else
            WordApp.Visible = True
        End If

        WordApp = Nothing

    End Sub


    Private Sub Update_Record(ByVal nModus As String)

        Dim objTOPS As New GBO.TOPS
        Dim nProjekt As Long
        Dim nEinheit As String

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If

            ' ListIndex is zero-based, while Get_TOPS is given the one-based position.
            nProjekt = UltraGrid1.ActiveRow.ListIndex + 1
            objTOPS = mTOPListe.Get_TOPS(nProjekt)

            nProjekt = objTOPS.TOPprojektnr
            nEinheit = objTOPS.TOPeinheitennr
        Else
            If Len(Me.txtprojektnr.Value) = 0 Then
                MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Vertrag erstellen")
                Exit Sub
            End If

            nProjekt = Me.txtprojektnr.Value
            ' The unit number 0 is stored as the string "0" for a new record.
            nEinheit = 0
        End If

        '>>>Daten aufbereiten
        objTOPS = objTOPS.Read_TOPS(nProjekt, nEinheit, "")
        Dim newTOP_Args As New TOP_Args(objTOPS, "VK")
        Dim z As New FormWindow
        Dim tDTL As New TOP_DTL
        tDTL.TOP_DTL_show("", newTOP_Args, Me.txtprojektnr.Value, False)




        z.Controls.Add(tDTL)

        If nModus = "NEW" Then
            z.Text = "   Neuanlage"
        End If

        If nModus = "UPD" Then
            z.Text = "   Änderung"
        End If
        ' Checked after the mode captions, so gSec "1" overrides "Neuanlage" or "Änderung".
        If gSec = "1" Then
            z.Text = "   Anzeige"
        End If

        z.ShowDialog()
        z.Dispose()

        ' The unit list is refreshed only when gCmdRC equals "ok" after the dialog closes.
        If gCmdRC = "ok" Then

            Einheiten_aktualisieren()

        End If

    End Sub

End Class
