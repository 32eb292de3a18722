' Builds a grid of rental contracts with proposed index-based rent increases, and provides helpers
' that fill Word bookmarks with text, pictures or the contents of other files. The trigger handler
' creates the DataTable columns once, checks the inputs for the active mode, and then calls
' MVK_laden. MVK_laden writes a filter into the shared syKonstanten fields and loads the contract
' list. It re-indexes contracts that are flagged for update, then adds one row per contract with
' lock and selection flags and the computed new rent. The Word helpers share WordApp and WordDoc;
' Word_Cleanup then either closes Word or hands it to the user, depending on IstGeladen.
Option Explicit On
Option Strict Off

Imports GBO
Imports GBO.A_BO
Imports VELLENIA
Imports VELLENIA.syFunktionen

Partial Public Class Mvertrag_IDX_GEN
    Inherits System.Windows.Forms.UserControl

#Region "Read for Update"

    '******************************************************************************************
    '* Wordroutinen
    '******************************************************************************************
    Private Sub Word_Textmarke(ByVal nBookmark As String, ByVal nText As String)
        Dim rWordRang As Object
        Dim rWordTxtMarke As Object
        Try
            '*** Textmarke im Dokument selektieren (Sprungmarke) ***
            If CType(WordDoc.Bookmarks.Exists(nBookmark), Boolean) Then
                ' A failed selection is ignored here, so the text replacement below still runs.
                Try
                    rWordRang = WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark)
                    rWordRang.Select()
                Catch
                End Try
            End If
            ' An empty text leaves the bookmark and its current content unchanged.
            If WordDoc.Bookmarks.Exists(nBookmark) And nText <> "" Then
                rWordTxtMarke = WordApp.ActiveDocument.Bookmarks(nBookmark)
                rWordRang = rWordTxtMarke.Range

                ' Assigning text to a bookmark's range removes the bookmark in Word, so it is
                ' re-added around the new text to keep the name findable for later calls.
                rWordRang.Text = nText

                '*** Sprungmarke im Dokument neu anlegen (Optimierung WORD) ***
                WordApp.ActiveDocument.Bookmarks.Add(nBookmark, rWordRang)
            End If

        Catch exc As Exception
            ' Errors are only shown to the user; nothing is rethrown, so the caller carries on
            ' with the next bookmark.
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbNewLine _
                   & vbNewLine & exc.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

    Private Sub Word_Graphik(ByVal nBookmark As String, ByVal nFile As String)
        Dim rWordRang As Object
        Dim rWordTxtMarke As Object
        Try
            ' An empty file name skips the bookmark silently.
            If nFile <> "" Then
                If CType(WordDoc.Bookmarks.Exists(nBookmark), Boolean) Then
                    rWordTxtMarke = WordApp.ActiveDocument.Bookmarks(nBookmark)
                    rWordRang = rWordTxtMarke.Range

                    '*** Sprungmarke im Dokument neu anlegen (Optimierung WORD) ***
                    WordApp.ActiveDocument.Bookmarks.Add(nBookmark, rWordRang)

                    '*** Textmarke im Dokument selektieren (Sprungmarke) ***
                    rWordRang = WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark)
                    rWordRang.Select()
                    ' The picture goes in at the selection, which is the bookmark just selected;
                    ' the arguments embed a copy in the document instead of linking the file.
                    WordApp.Selection.InlineShapes.AddPicture(nFile, False, True)
                End If
            End If
        Catch exc As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbNewLine _
                   & vbNewLine & exc.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

    Private Sub Word_Baustein(ByVal nBookmark As String, ByVal nFile As String)
        Dim rWordRang As Object
        Dim rWordTxtMarke As Object
        Try
            If nFile <> "" Then
                ' A missing bookmark is skipped without a message; unlike Word_Textmarke, the
                ' bookmark is not re-added after the insert.
                If CType(WordDoc.Bookmarks.Exists(nBookmark), Boolean) Then
                    rWordTxtMarke = WordApp.ActiveDocument.Bookmarks(nBookmark)
                    rWordRang = rWordTxtMarke.Range

                    '*** Word-Baustein ***
                    rWordRang.InsertFile(nFile, , False)
                End If
            End If
        Catch exc As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbNewLine _
                   & vbNewLine & exc.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

    Private Sub Word_Cleanup()
        ' When IstGeladen is false, Word is closed; otherwise it is left open and made visible for
        ' the user.
        If Not IstGeladen Then
            WordApp.Quit()
        Else
            WordApp.Visible = True
        End If

        ' The reference is released in both cases, so the Word helpers cannot be used again until
        ' WordApp is set anew.
        WordApp = Nothing
        Me.Cursor = Cursors.Default
    End Sub

#End Region
    ''' <summary>
    ''' Runs on refresh and after each of the four inputs is validated, so editing any of them
    ''' reloads the grid.
    ''' </summary>
    Private Sub MVK_Laden_Trigger(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdREFRESH.Click, txtVPInachlass.Validated, txtIndexprozent.Validated, txtVPIdatum.Validated, txtVPI.Validated
        ' dT is kept between calls, so its columns are created only the first time and the grid is
        ' bound to it then.
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("gesperrt", GetType(Boolean))
            dT.Columns.Add("Ausw", GetType(Boolean))
            dT.Columns.Add("Vertrag", GetType(Long))
            dT.Columns.Add("Projekt", GetType(Long))
            dT.Columns.Add("Projektcode", GetType(String))
            dT.Columns.Add("Projektbezeichnung", GetType(String))
            dT.Columns.Add("Einheiten", GetType(String))
            dT.Columns.Add("Mieter", GetType(String))
            dT.Columns.Add("Index", GetType(String))
            dT.Columns.Add("Monat", GetType(Date))
            dT.Columns.Add("letzte Indexierung", GetType(Date))
            dT.Columns.Add("Miete", GetType(Decimal))
            dT.Columns.Add("Steigerung", GetType(String))
            dT.Columns.Add("Toleranz", GetType(String))
            dT.Columns.Add("Miete neu", GetType(Decimal))
            dT.Columns.Add("Differenz", GetType(Decimal))
            dT.Columns.Add("Bemerkungen", GetType(String))
            MVKgrid.DataSource = dT
        End If

        If Not LoadData Then Exit Sub
        ' When the option x1 is "J", only a non-zero percentage is required; otherwise an index
        ' must be chosen and a month no earlier than 1 January 2000.
        If Programmoptionen.PARSY9.x1 = "J" Then
            If txtIndexprozent.Value = 0 Then Exit Sub
        Else
            If txtVPI.SelectedItem Is Nothing Then Exit Sub
            If txtVPIdatum.Value < #1/1/2000# Then Exit Sub
        End If

        ' "0" means no index is chosen, and MVK_laden then leaves out the index filter.
        Dim sIndex As String = "0"
        If txtVPI.SelectedItem IsNot Nothing Then sIndex = txtVPI.SelectedItem.DataValue
        MVK_laden(lMVKprojektnr, sIndex, CDate(txtVPIdatum.Value))
    End Sub

    '*****************************************************************************
    '*** Load and fill Data in Grid
    '*****************************************************************************

    Private Sub MVK_laden(ByVal xProjektnr As Long, ByVal xIndex As String, ByVal xDatum As DateTime)
        Dim i As Integer
        Dim x As Double

        ' Only the rows are cleared; the columns built by the trigger stay in place.
        dT.Clear()

        syKonstanten.gSQLlimit = ""
        ' Only contracts with status '0' are loaded; the optional project and index conditions are
        ' appended to this filter.
        syKonstanten.gSQLwhere = "WHERE MVKtopstatus='0' "
        If lMVKprojektnr > 0 Then
            syKonstanten.gSQLwhere = syKonstanten.gSQLwhere & " AND MVKprojektnr = " & lMVKprojektnr
        End If

        If xIndex <> "0" Then
            ' Single quotes in the index code are doubled so the value stays inside the SQL string
            ' literal.
            syKonstanten.gSQLwhere = syKonstanten.gSQLwhere & " AND MVKvpi = '" & Replace(xIndex, "'", "''") & "'"
        End If
        ' The sort order is appended to the WHERE text, so rows arrive ordered by project name and
        ' then units.
        syKonstanten.gSQLwhere = syKonstanten.gSQLwhere & " ORDER BY PJname, MVKtops"

        mMVERTRAGListe.Load_MVERTRAG_Liste(syKonstanten.gSQLlimit, syKonstanten.gSQLwhere)
        Dim rVPV As VPV

        For i = 1 To mMVERTRAGListe.Count_MVERTRAG
            Dim rMVERTRAG = New GBO.MVERTRAG
            rMVERTRAG = mMVERTRAGListe.Get_MVERTRAG(i)

            '*** Indexdaten berechnen ***
            If rMVERTRAG._UPDATE Then
                ' Contracts flagged for update are re-indexed, and the result is written back so
                ' the list holds the updated version.
                rMVERTRAG = Mietvertrag_indexieren(rMVERTRAG)
                mMVERTRAGListe.Set_MVERTRAG(i, rMVERTRAG)
            End If

            ' Each row starts unlocked and selected; the checks below can lock it, deselect it, or
            ' both.
            Dim row As DataRow = dT.NewRow
            row.Item("gesperrt") = False
            row.Item("Ausw") = True
            row.Item("Vertrag") = rMVERTRAG.MVKvertragsnr
            row.Item("Projekt") = rMVERTRAG.MVKprojektnr
            row.Item("Projektcode") = rMVERTRAG._PJkurzzeichen
            row.Item("Projektbezeichnung") = rMVERTRAG._PJname
            row.Item("Einheiten") = rMVERTRAG.MVKtops
            row.Item("Mieter") = rMVERTRAG._ADsube & vbNewLine _
                                     & rMVERTRAG._ADsube2
            row.Item("Index") = LadeCodebezeichnung("MVINDEX", rMVERTRAG.MVKvpi, rPJ.PJland)
            row.Item("Monat") = rMVERTRAG.MVKvpidatum
            ' Dates up to 1900 count as empty, so the cell stays DBNull.
            If rMVERTRAG.MVKindexanp1 > #1/1/1900# Then
                row.Item("letzte Indexierung") = rMVERTRAG.MVKindexanp1
            End If
            row.Item("Toleranz") = Format(rMVERTRAG.MVKvpitoleranz, "#0.0") & "%"
            row.Item("Miete") = rMVERTRAG.MVKbrutto
            row.Item("Bemerkungen") = rMVERTRAG.MVKbemerkungen

            ' A contract terminated before the start date is locked and deselected, and none of
            ' the calculation below runs for it.
            If rMVERTRAG.MVKkuendigung2 > #1/1/1901# _
                And rMVERTRAG.MVKkuendigung2 < txtDatumAb.Value Then
                row.Item("gesperrt") = True
                row.Item("Ausw") = False
                row.Item("Bemerkungen") = "* Vertrag ist bereits gekündigt"
            Else
                ' In index mode a contract without a base value cannot be compared, so it is
                ' locked.
                If rMVERTRAG.MVKvpiwert = 0 And (Programmoptionen.PARSY9.x1 <> "J") Then
                    row.Item("gesperrt") = True
                    row.Item("Ausw") = False
                    row.Item("Bemerkungen") = "* Basiswert im Mietvertrag fehlt"
                Else
                    ' The rise and new rent are computed only in index mode; with option "J" these
                    ' columns stay empty here.
                    If Programmoptionen.PARSY9.x1 <> "J" Then
                        rVPV = New VPV
                        rVPV = rVPV.Read_VPV(rMVERTRAG.MVKvpi, xDatum)
                        ' With no index value for the chosen month, the row is locked and the jump
                        ' skips the calculation, but the row is still added.
                        If rVPV Is Nothing Then
                            row.Item("gesperrt") = True
                            row.Item("Ausw") = False
                            row.Item("Bemerkungen") = "* Kein Indexwert gefunden"
                            GoTo skip_kein_index
                        End If

                        Dim rMVKidx As New MVERTRAG_IDX
                        ' The base is the last indexation record; if there is none, the base is
                        ' the contract's own value and month.
                        rMVKidx = rMVKidx.Read_MVERTRAG_IDX_last(rMVERTRAG.MVKvertragsnr)
                        If rMVKidx Is Nothing Then
                            rMVKidx = New MVERTRAG_IDX
                            rMVKidx.MVIwert = rMVERTRAG.MVKvpiwert
                            rMVKidx.MVImonat = rMVERTRAG.MVKvpidatum
                        End If

                        '*** Denn letzte Indexgrundlage kann noch frei sein, wird aufgefüllt ***
                        If rMVKidx.MVIwert = 0 Then
                            rMVKidx.MVIwert = rVPV.VPVwert
                        End If

                        '*** Toleranzrechnung ***
                        x = MathRound(((rVPV.VPVwert / rMVKidx.MVIwert) - 1) * 100, 1)
                        ' x is the rise in percent over the base. For example, 110.0 against 104.0
                        ' gives 5.769, which rounds to 5.8. A tolerance of 5.0 leaves the row
                        ' open, while 6.0 locks it; a zero or negative rise also locks it when a
                        ' tolerance is set.
                        If rMVERTRAG.MVKvpitoleranz > 0 Then
                            If x < rMVERTRAG.MVKvpitoleranz Or x <= 0 Then
                                row.Item("gesperrt") = True
                                row.Item("Ausw") = False
                            End If
                        End If

                        ' A negative rise only deselects the row; it stays editable unless the
                        ' tolerance check above already locked it.
                        If x < 0 Then
                            row.Item("Ausw") = False
                            row.Item("Bemerkungen") = "* Negative Steigerungsrate"
                        End If

                        '*** Veränderung für Pauschale ***
                        If txtVPInachlass.Value <> 0 Then
                            ' The discount shrinks the rise proportionally. For example, 5.8 with
                            ' a discount of 20 gives 5.8 - 1.16 = 4.64.
                            x = x - (x * txtVPInachlass.Value / 100)
                        End If
                        row.Item("Steigerung") = Format(x, "###,##0.00") & "%"
                        ' With a rise of 4.64 and a gross rent of 1000, the new rent is 1046.40
                        ' and the difference is 46.40.
                        row.Item("Miete neu") = Math.Round(rMVERTRAG.MVKbrutto * (100 + x) / 100, 2)
                        row.Item("Differenz") = Math.Round(rMVERTRAG.MVKbrutto * (100 + x) / 100, 2) - rMVERTRAG.MVKbrutto

                    End If
                End If
            End If

skip_kein_index:
            ' Every contract gets a row, locked ones included, so the user can see why it was
            ' excluded.
            dT.Rows.Add(row)
        Next
        MVKgrid.DataSource = dT
        ' Clearing the active row keeps the reloaded grid from having a row already selected.
        MVKgrid.ActiveRow = Nothing
    End Sub


End Class
