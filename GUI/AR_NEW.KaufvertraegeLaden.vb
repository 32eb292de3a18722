' Fills bookmarks of an open Word template with text, pictures or inserted files, then either
' quits Word or leaves it visible. The class also loads the sales contracts of a project into the
' grid table dK. The Word helpers share WordApp and WordDoc. They check for each bookmark on
' WordDoc but work through WordApp.ActiveDocument, so the two must be the same document. Word
' errors are shown in a message box and not rethrown, so later bookmarks still get filled.
' KVK_laden stores its filter in the shared syKonstanten fields, loads the contract list and turns
' each contract into one grid row.
Option Explicit On

Imports VELLENIA

Partial Public Class AR_NEW
    Inherits System.Windows.Forms.UserControl

#Region "Vorlagen"
    ''' <summary>
    ''' Writes nText into the bookmark. Setting Range.Text removes the bookmark, so it is added
    ''' again on the new range and stays usable for later calls.
    ''' </summary>
    Private Sub Word_Textmarke(ByVal nBookmark As String, ByVal nText As String)
        Dim x As Object
        Try
            If WordDoc.Bookmarks.Exists(nBookmark) Then
                ' Selecting only moves the Word cursor, so a failure here is ignored.
                Try : WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select() : Catch : End Try
            End If
            If WordDoc.Bookmarks.Exists(nBookmark) Then
                x = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                x.Text = nText
                WordApp.ActiveDocument.Bookmarks.Add(nBookmark, x)
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the image file inline at the bookmark and skips an empty path. AddPicture is called
    ''' with LinkToFile False and SaveWithDocument True, so the picture is embedded in the document.
    ''' </summary>
    Private Sub Word_Graphik(ByVal nBookmark As String, ByVal nFile As String)
        Dim x, r As Object
        Try
            If nFile <> "" Then
                If WordDoc.Bookmarks.Exists(nBookmark) Then
                    r = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                    WordApp.ActiveDocument.Bookmarks.Add(nBookmark, r)
                    x = WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark)
                    x.Select()
                    WordApp.Selection.InlineShapes.AddPicture(nFile, False, True)
                End If
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the whole content of nFile at the bookmark's range. The False argument turns off the
    ''' file-conversion confirmation dialog.
    ''' </summary>
    Private Sub Word_Baustein(ByVal nBookmark As String, ByVal nFile As String)
        Dim x, r As Object
        Try
            If nFile <> "" Then
                If WordDoc.Bookmarks.Exists(nBookmark) Then
                    r = WordApp.ActiveDocument.Bookmarks(nBookmark).Range()
                    r.InsertFile(nFile, , False)
                End If
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

    ''' <summary>
    ''' If IstGeladen is False, Word is closed; otherwise the filled document stays visible for the
    ''' user. Exceptions are ignored so the cursor is always reset.
    ''' </summary>
    Private Sub Word_Cleanup()
        Try
            If Not IstGeladen Then
                WordApp.Quit()
            Else
                WordApp.Visible = True
            End If
            ' The reference is dropped in both cases, so a new WordApp must exist before the
            ' helpers are used again.
            WordApp = Nothing
        Catch ex As Exception
        End Try
        Cursor = Cursors.Default
    End Sub
#End Region

    Private Sub KVK_laden(xProjektnr As Long)
        '------------------------------------------------------------------------------------------------------
        ' Liste KVERTRAG mit Projektnr als Parameter lesen
        '------------------------------------------------------------------------------------------------------

        Dim x As Integer
        Dim nBezeichnung As String

        ' Rows are cleared on every call, but the columns are built only on the first call. The
        ' extra column for gTHpgm therefore depends on that flag at the first call.
        dK.Clear()
        If dK.Columns.Count = 0 Then
            dK.Columns.Add("Ausw", GetType(Boolean))
            dK.Columns.Add("Vertrag", GetType(Long))
            dK.Columns.Add("Baulos", GetType(String))
            dK.Columns.Add("Einheiten", GetType(String))
            dK.Columns.Add("Käufer", GetType(String))
            dK.Columns.Add("Unterschrift", GetType(DateTime))
            dK.Columns.Add("Übergabe", GetType(DateTime))
            If syKonstanten.gTHpgm Then dK.Columns.Add("KVKTHdatgrundbzusage", GetType(DateTime))
            dK.Columns.Add("Grundbuch", GetType(DateTime))
            dK.Columns.Add("Typ", GetType(String))
            dK.Columns.Add("letzter Abruf", GetType(String))
            dK.Columns.Add("Offen Netto", GetType(Decimal))
            dK.Columns.Add("Offen MwSt", GetType(Decimal))
            dK.Columns.Add("Offen Brutto", GetType(Decimal))
            dK.Columns.Add("Hinweise RE-Druck", GetType(String))
            dK.Columns.Add("Bemerkungen", GetType(String))
        End If

        syKonstanten.gSQLlimit = ""
        ' The project number comes from the txtARKprojektnr text. The filter keeps contracts of
        ' type '1' whose status is not '1', sorted by KVKtops.
        syKonstanten.gSQLwhere = String.Format("WHERE KVKprojektnr = {0} and KVKvertragsart = '1' and KVKstatus <> '1' ORDER BY KVKtops", txtARKprojektnr.Text)
        If txtSELbaulos.SelectedItem Is Nothing = False Then
            ' Narrows the filter to the selected Baulos, doubling single quotes so the value stays
            ' a valid SQL literal.
            If txtSELbaulos.SelectedItem.DataValue <> "" Then syKonstanten.gSQLwhere = String.Format("WHERE KVKprojektnr = {0} and KVKbaulos = '{1}' and KVKvertragsart = '1' and KVKstatus <> '1' ORDER BY KVKtops", txtARKprojektnr.Text, Convert.ToString(txtSELbaulos.SelectedItem.DataValue).Replace("'", "''"))
        End If
        mKVERTRAGListe.Load_KVERTRAG_Liste(syKonstanten.gSQLlimit, syKonstanten.gSQLwhere)

        ' The list is read with 1-based indexes.
        For x = 1 To mKVERTRAGListe.Count_KVERTRAG

            ' Read each KVERTRAG instance...
            Dim Item As New GBO.KVERTRAG
            Item = mKVERTRAGListe.Get_KVERTRAG(x)

            Dim dR As DataRow = dK.NewRow()
            dR("Vertrag") = Item.KVKvertragsnr
            dR("Baulos") = Item.KVKbaulos
            dR("Einheiten") = Item.KVKtops

            dR("Käufer") = Item._ADsube & vbNewLine & Item._ADsube2

            ' Dates up to 1900-01-01 count as unset, and the cell stays DBNull.
            If Item.KVKunterschrift > #1/1/1900# Then dR("Unterschrift") = Format(Item.KVKunterschrift, "d")
            If syKonstanten.gTHpgm Then
                If Item.KVKTHdatgrundbzusage > #1/1/1900# Then dR("KVKTHdatgrundbzusage") = Item.KVKTHdatgrundbzusage.ToShortDateString
            End If
            If Item.KVKgrundbuch > #1/1/1900# Then dR("Grundbuch") = Format(Item.KVKgrundbuch, "d")
            If Item.KVKuebergabe > #1/1/1900# Then dR("Übergabe") = Format(Item.KVKuebergabe, "d")
            dR("Typ") = GBO.A_BO.LadeCodebezeichnung("STEUERTYP", Item.KVKsteuertyp, "A")
            dR("letzter Abruf") = GBO.A_BO.LadeCodebezeichnung("ZAHLUNGSTERMIN", Item.KVKletztzahltermin, Item._PJland)
            ' Open amount = contract amount plus MP amount minus RE amount, e.g. 100000 + 5000 -
            ' 60000 = 45000.
            dR("Offen Netto") = Item.KVKnetto + Item.KVKnettoMP - Item.KVKnettoRE
            dR("Offen MwSt") = Item.KVKmwst + Item.KVKmwstMP - Item.KVKmwstRE
            dR("Offen Brutto") = Item.KVKbrutto + Item.KVKbruttoMP - Item.KVKbruttoRE

            dR("Hinweise RE-Druck") = Item.KVKbezeichnung
            dR("Bemerkungen") = Item.KVKbemerkungen

            If SammelFlagNeu Then
                dR("Ausw") = False
                ' Only the first '|'-separated part of the area description is used, and an empty
                ' value counts as area "1".
                nBezeichnung = GBO.A_BO.LadeCodebezeichnung_2("BEREICH", Item._PJbereich, "A").Split("|"c)(0)
                If nBezeichnung = "" Then nBezeichnung = "1"
                If syKonstanten.gTHpgm = False Then
                    ' Area 1 preselects signed contracts; area 2 preselects contracts with a
                    ' land-register date.
                    If (nBezeichnung = "1" And Item.KVKunterschrift > #12/31/1900#) Or (nBezeichnung = "2" And Item.KVKgrundbuch > #12/31/1900#) Then   'Ausstehend
                        dR("Ausw") = True
                        ' If the selected Baulos has an empty value, the query was not narrowed,
                        ' so contracts that have a Baulos are unmarked again here.
                        If txtSELbaulos.SelectedItem Is Nothing = False Then If Item.KVKbaulos <> txtSELbaulos.SelectedItem.DataValue Then dR("Ausw") = False
                    End If
                Else
                    ' Here only area 2 contracts with a land-register commitment date are
                    ' preselected.
                    If (nBezeichnung = "2" And Item.KVKTHdatgrundbzusage > #12/31/1900#) Then
                        dR("Ausw") = True
                        If txtSELbaulos.SelectedItem Is Nothing = False Then If Item.KVKbaulos <> txtSELbaulos.SelectedItem.DataValue Then dR("Ausw") = False
                    End If
                End If
            End If
            dK.Rows.Add(dR)
        Next
        UltraGrid2.DataSource = dK
        ' Clearing the active row means no contract starts out as the current row.
        UltraGrid2.ActiveRow = Nothing
    End Sub

End Class
