' Provides the editing side of a grid list of GBO.ER records: Excel export formatting, a Bereich
' filter, a detail dialog for new or changed records, guarded deletion, key shortcuts and mailing
' of stored documents. A grid row is mapped to its record by calling mERListe.Get_ER with
' ActiveRow.ListIndex + 1, so the list must keep the grid's row order. After a confirmed edit or
' delete, Er_LST_ERdatum_show is called again with lERprojektnr, lERdatum and lERadnr to reload
' the grid. The shared value gSec decides whether deletion is allowed and whether the dialog is
' captioned as display only.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class Er_LST_ERdatum
    Inherits System.Windows.Forms.UserControl

    'Definitions => Variables 


#Region "Export Excel"


    ''' <summary>
    ''' Rewrites each cell after the exporter has written it, so boolean values appear as "x" for
    ''' True and as an empty cell for False.
    ''' </summary>
    Private Sub UltraGridExcelExporter1_CellExported(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported
        ' Empty cells leave at once, because calling ToString on Nothing would throw.
        If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value Is Nothing Then
            Return
        End If

        If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "False" Then
            e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = ""
        End If
        ' Tests the value that may already have been rewritten; an emptied False cell now reads ""
        ' and stays empty.
        If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "True" Then
            e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "x"
        End If

    End Sub


#End Region


#Region "Sub_Databind"
    ''' <summary>
    ''' Rebuilds the Bereich column filter from the combo selection; a DataValue of "0" shows all
    ''' rows, "NUL" matches empty Bereich values, and any other value must match exactly. Any
    ''' exception is discarded by the Try block.
    ''' </summary>
    Private Sub txtBereich_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBereich.ValueChanged

        Try
            ' Clears first so each selection replaces the old condition instead of adding to it.
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Clear()

            ' Runs after the clear, so an empty selection leaves the column unfiltered.
            If txtBereich.SelectedItem Is Nothing Then Return

            If txtBereich.SelectedItem.DataValue <> "0" Then
                If txtBereich.SelectedItem.DataValue = "NUL" Then
                    UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Add(FilterComparisionOperator.Equals, "")
                Else
                    UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Add(FilterComparisionOperator.Equals, txtBereich.SelectedItem.DataValue)
                End If

            End If

        Catch
        End Try
    End Sub

#End Region


#Region "Sub_Update_Record"
    ''' <summary>
    ''' With nModus "UPD" the active row's record is edited; any other mode starts from keys 0/0.
    ''' The record is then read again with Read_ER, so the dialog works on stored data rather than
    ''' on the list copy.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)

        Dim mER As New GBO.ER
        Dim mWV As New GBO.WVERTRAG
        Dim mERwvnr As Long
        Dim mERposnr As Long

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If

            ' mERwvnr briefly holds the list position and is overwritten two lines later with the
            ' record's own key.
            mERwvnr = UltraGrid1.ActiveRow.ListIndex + 1
            mER = mERListe.Get_ER(mERwvnr)
            mERwvnr = mER.ERwvnr
            mERposnr = mER.ERposnr

        Else
            mERwvnr = 0
            mERposnr = 0
        End If

        mER = mER.Read_ER(mERwvnr, mERposnr)
        Dim mERDTL_ARGS As New ER_Args(mER)

        Dim formwin As New FormWindow
        Dim dtlControl As New Er_DTL
        dtlControl.ER_DTL_show("", mERDTL_ARGS, lERprojektnr, mERwvnr, "", "", "", Nothing)
        formwin.Controls.Add(dtlControl)
        If nModus = "NEW" Then formwin.Text = "   Neuanlage"
        If nModus = "UPD" Then formwin.Text = "   Ändern"
        ' Later caption assignments win: gSec "1" overrides New/Change, and for "UPD" a booked
        ' record (ERbuchkz "2") or a linked one (ERarknr > 0) overrides that, the linked text
        ' winning if both apply.
        If gSec = "1" Then formwin.Text = "   Anzeige"
        If nModus = "UPD" Then
            If mER.ERbuchkz = "2" Then formwin.Text = "   Anzeige (Rechnung bereits gebucht)"
            If mER.ERarknr > 0 Then formwin.Text = "   Anzeige (mit Sofortrechnung verknüpft)"
        End If
        formwin.ShowDialog()
        formwin.Dispose()

        ' => nach zurück aus DTL

        If VELLENIA.syKonstanten.gCmdRC = "ok" Then
            Er_LST_ERdatum_show(lERprojektnr, lERdatum, lERadnr)
        Else

        End If

    End Sub

#End Region

#Region "Sub_Delete_Record"
    ''' <summary>
    ''' Each check exits before Delete_ER: gSec must be "2", a row must be active, a booked record
    ''' needs the Windows user's USRbersystem right "2" plus an extra confirmation, the contract
    ''' must not have status "*", and ERarknr must be 0.
    ''' </summary>
    Private Sub Delete_record()

        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ER")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        Dim mER As New GBO.ER
        Dim mWV As New GBO.WVERTRAG

        mER = mERListe.Get_ER(UltraGrid1.ActiveRow.ListIndex + 1)

        If mER.ERbuchkz = "2" Then
            If GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "USRbersystem") <> "2" Then
                MsgBox("Rechnung ist bereits gebucht", MsgBoxStyle.Critical, "Delete_Record")
                Exit Sub
            Else
                If MsgBox("Rechnung ist bereits gebucht. Trotzdem löschen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Delete_Record") = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
        End If

        ' The contract is read only when the record carries a positive ERwvnr.
        If mER.ERwvnr > 0 Then
            mWV = mWV.Read_WVERTRAG(mER.ERwvnr)
            If mWV.WVstatus = "*" Then
                MsgBox("Werkvertrag » " & mWV.WVwvnr & " « ist bereits abgerechnet" & vbCrLf & vbCrLf & "Löschen nicht möglich", MsgBoxStyle.Critical, "Delete_Record")
                Exit Sub
            End If
        End If

        If mER.ERarknr > 0 Then
            MsgBox("Mit Sofortrechnung verknüpfte Rechnung" & vbCrLf & "kann nicht bearbeitet werden.", MsgBoxStyle.Critical, "Delete_Record")
            Exit Sub
        End If

        ' The answer is kept in the shared syKonstanten.rC before it is compared with vbYes.
        VELLENIA.syKonstanten.rC = MsgBox("Rechnung » " & mER.ERwvnr & "/" & mER.ERposnr & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")

        If VELLENIA.syKonstanten.rC = vbYes Then
            mER.Delete_ER(mER)
            Er_LST_ERdatum_show(lERprojektnr, lERdatum, lERadnr)
        End If

    End Sub

#End Region

#Region "KeyDown"
    ''' <summary>
    ''' Delete removes and Return edits the active row; without an active row both keys are ignored.
    ''' </summary>
    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown

        If UltraGrid1.ActiveRow Is Nothing Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Delete Then
            Delete_record()
        End If

        If e.KeyCode = Keys.[Return] Then
            Update_Record("UPD")
        End If


    End Sub
#End Region


#Region "Subroutines"
    ''' <summary>
    ''' Needs Outlook through CHeckOutlook(False), then collects files from up to two store ids;
    ''' each GFdok2Mail call receives and returns the growing productfiles list.
    ''' </summary>
    Private Sub Send_Document(ByVal nFormat As String)

        Dim tosend As New ArrayList
        Dim productfiles As New ArrayList

        If VELLENIA.syFunktionen.CHeckOutlook(False) = False Then
            Exit Sub
        End If

        Dim mER As New GBO.ER

        mER = mERListe.Get_ER(UltraGrid1.ActiveRow.ListIndex + 1)

        If mER.ERstoreid <> 0 Then
            productfiles = GBO.A_BO.GFdok2Mail(mER.ERstoreid, nFormat, productfiles, True, "")
        End If

        If mER.ERstoreid2 <> 0 Then
            productfiles = GBO.A_BO.GFdok2Mail(mER.ERstoreid2, nFormat, productfiles, True, "")
        End If

        ' Stops when neither store id produced a file, so the mail dialog never opens empty.
        If productfiles.Count = 0 Then
            MsgBox("Keine Dokumente für Versand vorhanden", MsgBoxStyle.Information, "Eingangsrechnung senden")
            Exit Sub
        End If

        Dim formwin As New FormWindow
        Dim mailControl As New eMailversand

        formwin.BringToFront()
        mailControl.eMailversand_show(Me, "MAILWL", mER.ERprojektnr, tosend, Nothing, productfiles, "Rechnung " & mER._ADsube, "MG:0", "", Nothing, 0, "", Nothing)

        formwin.Controls.Add(mailControl)
        formwin.Text = "   Mailversand"
        formwin.BringToFront()
        formwin.ShowDialog()
        formwin.Dispose()

    End Sub

    ''' <summary>
    ''' Builds one HTML table row with a 100-wide label cell and a 150-wide value cell.
    ''' </summary>
    Private Function HtmlTabZeile(ByVal z1 As String, ByVal z2 As String) As String

        HtmlTabZeile = "<tr>" &
                        "<td valign=top width=100>" & z1 & "</td>" &
                        "<td valign=top width=150>" & z2 & "</td>" &
                        "</tr>"

    End Function

    ''' <summary>
    ''' Inserts y into x at the placeholder "$$$$", which becomes "&lt;br&gt;". If one text is empty
    ''' the other is returned; if x has no "&lt;BODY" tag with a closing "&gt;" or no placeholder, y
    ''' is returned. Example: x "&lt;body&gt;A$$$$B&lt;/body&gt;", y "Z" gives
    ''' "&lt;body&gt;A&lt;br&gt;ZB&lt;/body&gt;".
    ''' </summary>
    Private Function BodyMerge(ByVal x As String, ByVal y As String) As String

        Dim lpos As Int64
        Dim lpos2 As Int64

        Dim S1 As String
        Dim S2 As String

        If x = Nothing Or Len(x) = 0 Then Return y
        If y = Nothing Or Len(y) = 0 Then Return x

        lpos = InStr(x.ToUpper, "<BODY")
        If lpos <= 0 Then Return y

        ' Searching from the tag start finds the first ">" after "<BODY"; its position is only
        ' checked to exist.
        lpos2 = InStr(lpos, x, ">", CompareMethod.Text)
        If lpos2 <= 0 Then Return y

        ' suche nach $$$$ 
        lpos = InStr(x.ToUpper, "$$$$")
        If lpos <= 0 Then Return y

        ' lpos + 3 is the last "$", so in the example lpos 8 gives 11, S1 "<body>A$$$$" and S2
        ' "B</body>".
        lpos2 = lpos + 3
        S1 = Mid(x, 1, lpos2)
        S1 = S1.Replace("$$$$", "<br>")
        S2 = Mid(x, lpos2 + 1)

        Return S1 + y + S2

    End Function

#End Region


End Class
