' Fills Word bookmarks with pictures, formats the current Word selection, trims Word tables and
' shuts down or shows Word, all through the shared WordApp and WordDoc objects. The Word helpers
' act on whatever WordApp.Selection currently covers, so callers must move the selection before
' calling them. Word_Cleanup must run last because it drops the WordApp reference. The rest of the
' partial class fills bank fields from a selection box, refreshes the VPI value when either VPI
' input changes, and builds a payment reference. MVERTRAG_Args carries one GBO.MVERTRAG in an
' event.
Imports Infragistics.Win.UltraWinEditors
Imports System.Text

Partial Public Class Mvertrag_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Errors are not passed on: they are shown in an information box that names the bookmark, and
    ''' the routine then returns.
    ''' </summary>
    Private Sub Word_Graphik(ByVal nBookmark As String, ByVal nFile As String)

        ' ------------------------------------------------------------------------------
        ' Version    :       2016.1
        ' ------------------------------------------------------------------------------
        ' Parameter  :       nBookmark               Bezeichner der Textmarke
        '                    nFile                   Graphik Datei
        ' ------------------------------------------------------------------------------
        ' Funktion   :       Graphik einfügen
        '                    siehe auch https://support.microsoft.com/en-us/kb/219638/de
        '                    siehe auch https://docs.microsoft.com/en-us/office/vba/word/reference/user-interface-help/bookmark-object-word
        ' ------------------------------------------------------------------------------
        ' Übergabe   :       -
        ' ------------------------------------------------------------------------------
        ' Returncode :       -
        ' ------------------------------------------------------------------------------

        Try

            ' An empty file name skips the whole step, so the bookmark stays as it is.
            If nFile <> "" Then

                ' Graphik einfügen
                If WordDoc.Bookmarks.Exists(nBookmark) Then
                    ' The check uses WordDoc, but the work is done on WordApp.ActiveDocument, so
                    ' both must be the same document.
                    With WordApp.ActiveDocument.Bookmarks(nBookmark)
                        Dim wrange As Object
                        wrange = .Range
                        ' Adds the bookmark again under the same name over its current range, so
                        ' the selection below covers exactly the bookmark's contents.
                        WordApp.ActiveDocument.Bookmarks.Add(nBookmark, wrange)
                    End With
                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()    'Selects all inside of it.
                    ' The picture is embedded and not linked (LinkToFile False, SaveWithDocument
                    ' True), and it goes where the selected bookmark text was.
                    WordApp.Selection.InlineShapes.AddPicture(nFile, False, True)
                End If
            End If

        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString(), MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

    ''' <summary>
    ''' Only changes the current selection, so the caller must first select the target cell; format
    ''' codes that are not listed do nothing.
    ''' </summary>
    Private Sub Word_Formatierung(ByVal nFormat As String, ByVal nZelle As String)

        ' ------------------------------------------------------------------------------
        ' Version    :       2016.1
        ' ------------------------------------------------------------------------------
        ' Parameter  :       nFormat                Formatierung in Zellen
        '                    nZelle                 Beschriftung der Zelle
        ' ------------------------------------------------------------------------------
        ' Funktion   :       Zellformate setzen
        ' ------------------------------------------------------------------------------
        ' Übergabe   :       -
        ' ------------------------------------------------------------------------------
        ' Returncode :       -
        ' ------------------------------------------------------------------------------

        Select Case nFormat

            ' Shading and bold are applied only for the three total rows; other cells are left
            ' unchanged under this code.
            Case "1"        ' Seite 3 (Rechnungsuebersicht)

                If nZelle = "Netto" Or nZelle = "Mwst" Or nZelle = "Brutto" Then

                    WordApp.Selection.Shading.BackgroundPatternColor = 14277081
                    WordApp.Selection.Font.Bold = True

                End If

            ' Shades the cell whatever its label is.
            Case "SH"      ' Schattierung

                WordApp.Selection.Shading.BackgroundPatternColor = 14277081

            ' Draws rules only on the total rows.
            Case "UL"      ' Unterstrichen

                If nZelle = "Netto" Or nZelle = "Mwst" Or nZelle = "Brutto" Then

                    ' Tabellenrand oben
                    WordApp.Selection.Borders(-1).LineStyle = 1

                    ' Tabellenrand unten
                    WordApp.Selection.Borders(-3).LineStyle = 1

                End If

            Case "KU"      ' Kursiviert

                WordApp.Selection.Font.Italic = True

            ' "N" and "WB" are accepted on purpose and change nothing.
            Case "N"      ' Nichts

            Case "WB"     ' Wingdings

        End Select
    End Sub

    ''' <summary>
    ''' Shared, so WordApp and WordDoc must be shared members as well; it always works on the first
    ''' table in the current selection.
    ''' </summary>
    Public Shared Sub Word_DeleteTable(Optional ByVal nBookmark As String = "")

        ' ------------------------------------------------------------------------------
        ' Version    :        2009.1
        ' ------------------------------------------------------------------------------
        ' Parameter  :        nBookmark               Bezeichner der Textmarke
        ' ------------------------------------------------------------------------------
        ' Funktion   :        Tabelle löschen
        ' ------------------------------------------------------------------------------
        ' Übergabe   :        -
        ' ------------------------------------------------------------------------------
        ' Returncode :        -
        ' ------------------------------------------------------------------------------

        ' Tabelle
        Dim g As Long
        Dim cell As Object

        ' Rows are deleted from the end backwards, so the lower row numbers stay valid while the
        ' loop runs. If the start is below the end, nothing is deleted.
        Try

            ' Example with 5 rows and Selection.Information(13) returning 2: rows 4 and 3 are
            ' deleted, which keeps rows 1, 2 and the last row, and then rows 1 and 2 are emptied.
            If WordDoc.Bookmarks.Exists(nBookmark) Then

                ' Lösche die ganze Tabelle

                For g = CLng(WordApp.Selection.Tables(1).Rows.Count - 1) To CLng(WordApp.Selection.Information(13) + 1) Step -1
                    WordApp.Selection.Tables(1).Rows(g).Delete()
                Next g

                For Each cell In WordApp.Selection.Tables(1).Rows(1).Cells
                    cell.Range.Text = ""
                Next cell

                For Each cell In WordApp.Selection.Tables(1).Rows(2).Cells
                    cell.Range.Text = ""
                Next cell
            Else

                ' Without the bookmark, the same 5-row table loses rows 5, 4 and 3, and then row 2
                ' is emptied.
                For g = CLng(WordApp.Selection.Tables(1).Rows.Count) To CLng(WordApp.Selection.Information(13) + 1) Step -1
                    WordApp.Selection.Tables(1).Rows(g).Delete()
                Next g

                With WordApp.Selection.Tables(1).Rows(WordApp.Selection.Information(13))
                    For Each cell In .Cells
                        cell.Range.Text = ""
                    Next cell
                End With

            End If

        Catch ex As Exception
            ' Any failure, such as a selection with no table, only shows a message box.
            MsgBox("Fehler beim Löschen einer Tabelle", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Word_DeleteTable")
        End Try

    End Sub

    ''' <summary>
    ''' Word is closed only if IstGeladen is false; otherwise it is left open and made visible.
    ''' After this routine, any call through WordApp fails until it is set again.
    ''' </summary>
    Private Sub Word_Cleanup()

        ' Prozedur:      Word_Cleanup
        ' Parameter:     -
        ' Funktion:      Aufräumroutine nach der Textersetzung
        ' Übergabe:      -
        ' Returncode:    -

        ' Ende
        If Not IstGeladen Then WordApp.Quit() Else WordApp.Visible = True

        ' Variablen freigeben
        WordApp = Nothing

        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Handles the buttons of both bank fields. The mouse position is stored in shared globals
    ''' before the selection box is created.
    ''' </summary>
    Private Sub txtMVKbank_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMVKbank.EditorButtonClick, txtMVKbankbic.EditorButtonClick
        VELLENIA.syKonstanten.gMousePosX = MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = MousePosition.Y
        Dim box As New GUI.Bank_SEL_BLZname1_show
        ' The results are read straight after the box is built, and an empty result leaves that
        ' field as it was.
        If Len(box.ErgBLZname1) <> 0 Then Me.txtMVKbank.Text = box.ErgBLZname1
        If Len(box.ErgBLZbic) <> 0 Then Me.txtMVKbankbic.Text = box.ErgBLZbic
    End Sub


    Private Sub txtMVKvpi_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKvpi.AfterCloseUp
        ' All four handlers in this group call the same routine, so closing up or leaving either
        ' VPI input refreshes the value.
        LesenVPIwert()

    End Sub

    Private Sub txtMVKvpidatum_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKvpidatum.AfterCloseUp
        LesenVPIwert()

    End Sub

    Private Sub txtMVKvpidatum_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKvpidatum.Leave
        LesenVPIwert()

    End Sub

    Private Sub txtMVKvpi_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVKvpi.Leave
        LesenVPIwert()

    End Sub

    Private Sub LesenVPIwert()

        ' If there is no selected index or the date does not convert, the value is set to 0 and no
        ' message is shown.
        Try
            Me.txtMVKvpiwert.Value = GBO.VPV.Read_VPV_wert(CType(txtMVKvpi.SelectedItem.DataValue, String), CType(txtMVKvpidatum.Value, Date))

        Catch ex As Exception
            txtMVKvpiwert.Value = 0
        End Try
    End Sub

    ''' <summary>
    ''' Only builds a reference when the field is empty, so a reference the user has typed is never
    ''' overwritten.
    ''' </summary>
    Private Sub lblMVKzahlref_DoubleClick(sender As Object, e As System.EventArgs) Handles lblMVKzahlref.DoubleClick
        Dim nSTR As String
        Dim allowedCharacters As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789/-:+ "
        If txtMVKzahlref.Text = "" Then
            Dim newString As New StringBuilder()

            nSTR = txtSUBE1.Text

            ' Keeps only ASCII letters, digits, space and / - : +, so umlauts, ß and commas are
            ' removed.
            For Each c As Char In nSTR
                If allowedCharacters.Contains(c) Then
                    newString.Append(c)
                End If
            Next
            nSTR = newString.ToString()
            ' Example: "Haus Süd-Ost, Block A7" becomes "Haus Sd-Ost Block A7" (20 characters),
            ' which is cut to "Haus Sd-Ost Blo". Only this middle part is limited, not the whole
            ' reference.
            If nSTR.Length > 15 Then
                nSTR = nSTR.Substring(0, 15)
            End If
            ' The result is project number, filtered text and contract number, separated by single
            ' spaces.
            txtMVKzahlref.Text = String.Format("{0} {1} {2}", rPJ.PJprojektnr, nSTR, txtMVKvertragsnr.Value)
        End If

    End Sub

End Class

''' <summary>
''' Event arguments that carry one contract object to event handlers.
''' </summary>
Public Class MVERTRAG_Args
    Inherits System.EventArgs

    ''' <summary>
    ''' The default instance is replaced in the constructor as soon as the object is built.
    ''' </summary>
    Protected mMVERTRAG As GBO.MVERTRAG = New GBO.MVERTRAG

    Public Sub New(ByVal MVERTRAG As GBO.MVERTRAG)
        mMVERTRAG = MVERTRAG
    End Sub

    ''' <summary>
    ''' Returns the object that was passed to the constructor.
    ''' </summary>
    Public Function MVERTRAG_Get() As GBO.MVERTRAG
        MVERTRAG_Get = mMVERTRAG

    End Function

End Class
