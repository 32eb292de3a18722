' Lists contract records for a project number in a grid and builds a toolbar popup of document
' templates for the current project and area. InitLayout fills that menu and the area list. The
' grid handlers load and save per-user layouts, set up columns, raise a click event with the
' chosen contract, and open linked documents on double-click. The text boxes filter the grid, and
' the project-number and WCD editors reload the list through Wvertrag_LST_WVprojektnr_show. The
' DocumentClick flag links the cell and row double-click handlers, and the exporter handlers
' adjust Excel output.
Imports GBO
Imports VELLENIA

Partial Public Class Wvertrag_LST_WVprojektnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Rebuilds the "GFALL" popup from scratch. It removes the earlier generated tools and then
    ''' adds one button per template row. Errors while building the menu are only reported, so the
    ''' area list below is still set up.
    ''' </summary>
    Public Sub InitLayout()

        Dim i As Integer

        Try
            ' Dokumentlisten aufbauen (Menu)
            Dim puDocs As Infragistics.Win.UltraWinToolbars.PopupMenuTool
            puDocs = CType(Toolbar.Tools("GFALL"), Infragistics.Win.UltraWinToolbars.PopupMenuTool)
            Dim butDocs As Infragistics.Win.UltraWinToolbars.ButtonTool
            Dim dt As New DataTable

            ' Walks backwards from Count to 1 so RemoveAt never shifts a tool that has not been
            ' checked yet. A forward loop would skip the tool right after each removed one.
            ' Removing the old "G:" tools lets the keys "G:1", "G:2" and so on be used again on
            ' each call.
            For i = Toolbar.Tools.Count To 1 Step -1
                If Toolbar.Tools(i - 1).Key.StartsWith("G:") Then Toolbar.Tools.RemoveAt(i - 1)
            Next

            puDocs.Tools.Clear()
            ' Templates are loaded with the fixed code "EW", the current project number
            ' lWVprojektnr and the area now in txtBereich, so calling InitLayout again after
            ' either changes gives a different menu.
            dt = A_BO.LadeGeschäftsfälle_Kontextmenü("EW", lWVprojektnr, txtBereich.Value)
            If dt.Rows.Count > 0 Then
                For i = 1 To dt.Rows.Count
                    ' Keys are the 1-based row position, so row 0 becomes "G:1" and row 2 becomes
                    ' "G:3". Caption, AccessibleName and Tag carry the row's Bezeichnung, Vorlage
                    ' and Kategorie on the tool itself.
                    butDocs = New Infragistics.Win.UltraWinToolbars.ButtonTool("G:" & i.ToString)
                    butDocs.SharedProps.Caption = dt.Rows(i - 1)("Bezeichnung")
                    butDocs.SharedProps.AccessibleName = dt.Rows(i - 1)("Vorlage")
                    butDocs.SharedProps.Tag = dt.Rows(i - 1)("Kategorie")

                    Dim vorlage As String = dt.Rows(i - 1)("Vorlagedokument").ToString
                    ' The icon comes from the text after the last dot, so "brief.docx" gives
                    ' "docx". Without a dot, LastIndexOf returns -1 and the whole name is passed.
                    butDocs.SharedProps.AppearancesSmall.Appearance.Image = syFunktionen.GetFileIcon(vorlage.Substring(vorlage.LastIndexOf(".") + 1))
                    ' The button is registered in the toolbar's root Tools first, because AddTool
                    ' on the popup refers to an existing tool by key.
                    Toolbar.Tools.Add(butDocs)
                    puDocs.Tools.AddTool("G:" & i.ToString)
                Next

            Else
                ' The placeholder uses the key "G:X". It also starts with "G:", so the removal
                ' loop drops it on the next rebuild.
                butDocs = New Infragistics.Win.UltraWinToolbars.ButtonTool("G:X")
                butDocs.SharedProps.Caption = "Keine Dokumentvorlagen definiert"
                Toolbar.Tools.Add(butDocs)
                puDocs.Tools.AddTool("G:X")
            End If

        Catch ex As System.Exception
            ' Shows the full exception text, including the stack trace, in the message.
            MsgBox("Fehler beim Erstellen der Dokumentliste" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Hinweis")
        End Try
        ' Projektsicherheit
        If syKonstanten.gProjektSicherheit <> "2" = True Or (syKonstanten.gProjektSicherheit = "2" And A_BO.gUSR.USRbersystem = "2") Then
            ' beliebigen Bereich auswählen
            txtBereich.DataSource = A_BO.LadeCodetabelle("BEREICH", "A")
        Else
            ' Bereich auf USRbereiche einschränken
            txtBereich.DataSource = A_BO.LadeCodetabelle_BEREICH("USR0")
        End If
        ' Splits the user's area string on "|", so "A|B" gives {"A","B"}.
        USRbereiche = A_BO.gUSR.USRbereich.Split("|")
        ' Sets the user's default area as text after the DataSource above is assigned, so it can
        ' match an entry of the loaded list.
        txtBereich.Text = A_BO.gUSR.USRbereichStd
    End Sub

    ''' <summary>
    ''' Finds the row under the pointer by walking up from the hit element to its RowUIElement.
    ''' Clicks on headers or empty space give Nothing, and the filter row is excluded, so no event
    ''' is raised for those.
    ''' </summary>
    Private Sub UltraGrid1_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles UltraGrid1.MouseClick

        Dim oUIE As Infragistics.Win.UltraWinGrid.RowUIElement
        oUIE = UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location).GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
        'Wenn eine Zeile angeklickt wird
        If oUIE Is Nothing = False AndAlso Not oUIE.Row.IsFilterRow Then
            Dim lCurrID As Long
            Dim CurrWVERTRAG As New GBO.WVERTRAG

            ' ListIndex is the 0-based position in the underlying list, not in the sorted or
            ' filtered view. Get_WVERTRAG takes a 1-based position, so grid row 0 maps to record
            ' 1.
            lCurrID = oUIE.Row.ListIndex + 1
            CurrWVERTRAG = mWVERTRAGListe.Get_WVERTRAG(lCurrID)
            Dim iEA As New WVERTRAG_Args(CurrWVERTRAG)

            RaiseEvent Wvertrag_LST_WVprojektnr_Click(Me, iEA)
        End If
    End Sub

    ''' <summary>
    ''' A non-empty WV cell opens the document given by WVgfnummer/WVgfnrpos, and a non-empty NT
    ''' cell opens the one given by WVgfnummer2/WVgfnrpos2. Both set DocumentClick so the row
    ''' double-click handler does not also start an edit.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickCell(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles UltraGrid1.DoubleClickCell
        If e.Cell.Column.Key = "WV" Then
            If e.Cell.Text <> "" Then
                DocumentClick = True
                Dim CurrWVERTRAG As New GBO.WVERTRAG
                ' The record is taken from ActiveRow by the same ListIndex+1 mapping used in
                ' MouseClick.
                CurrWVERTRAG = mWVERTRAGListe.Get_WVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)
                A_BO.ShowGfallDocument(CurrWVERTRAG.WVgfnummer, CurrWVERTRAG.WVgfnrpos)
            End If
        End If
        If e.Cell.Column.Key = "NT" Then
            If e.Cell.Text <> "" Then
                DocumentClick = True
                Dim CurrWVERTRAG As New GBO.WVERTRAG

                CurrWVERTRAG = mWVERTRAGListe.Get_WVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)

                A_BO.ShowGfallDocument(CurrWVERTRAG.WVgfnummer2, CurrWVERTRAG.WVgfnrpos2)
            End If
        End If

    End Sub

    ''' <summary>
    ''' When DocumentClick was set by DoubleClickCell, the flag is cleared and this double-click
    ''' ends without editing. Only double-clicks outside the WV/NT document cells reach
    ''' Update_Record("UPD").
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        If DocumentClick = True Then
            DocumentClick = False
            Exit Sub
        End If
        Update_Record("UPD")
    End Sub

    ''' <summary>
    ''' A per-user layout under gUserApplPath takes priority over the shipped file under
    ''' gPath\config. If neither exists, the grid keeps its designer layout, and the toolbar follows
    ''' the same rule. All column settings below run after loading, so they override what the files
    ''' contain.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        Dim lay As String = syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        Dim ulay As String = syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        ' Prüfen, ob eine angepaßte Layoutdatei vorhanden ist, wenn nicht -> Herstellerversion laden
        If syFunktionen.FileExists(ulay) = True Then
            UltraGrid1.DisplayLayout.LoadFromXml(ulay)
        ElseIf syFunktionen.FileExists(lay) = True Then
            UltraGrid1.DisplayLayout.LoadFromXml(lay)
        End If
        Dim toolb As String = syKonstanten.gPath & "\config\" & Me.Name & ".toolbar"
        Dim utoolb As String = syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        ' Prüfen, ob eine angepaßte Layoutdatei vorhanden ist, wenn nicht -> Herstellerversion laden
        If syFunktionen.FileExists(utoolb) = True Then
            Toolbar.LoadFromXml(utoolb)
        ElseIf syFunktionen.FileExists(toolb) = True Then
            Toolbar.LoadFromXml(toolb)
        End If

        Toolbar.DockAreaAppearance = syKonstanten.gAppHeader
        grpHeader.Appearance = syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = syKonstanten.gappGridRow

        ' Filter löschen
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

        ' Filter-UI
        Dim ufp As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider
        ' And assign the ultragrid filter UI provider to the Override's FilterUIProvider property.
        e.Layout.Override.FilterUIProvider = ufp
        ' Shows filtering as an in-grid filter row, which MouseClick skips when raising the click
        ' event.
        e.Layout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow

        ' Spalten einblenden / ausblenden
        UltraGrid1.DisplayLayout.Bands(0).Columns("Bereich").Hidden = True
        ' Excluding the column from the column chooser stops users from showing the hidden Bereich
        ' column again.
        UltraGrid1.DisplayLayout.Bands(0).Columns("Bereich").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True

        ' When option PARKM6.x6 is "N", the Haftrücklass column and the matching toolbar tool are
        ' both hidden.
        If Programmoptionen.PARKM6.x6 = "N" Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("Haftrücklass").Hidden = True
            UltraGrid1.DisplayLayout.Bands(0).Columns("Haftrücklass").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            ' Tool setzen
            Toolbar.Tools("Haftrücklass auszahlen").SharedProps.Visible = False
        End If

        With UltraGrid1.DisplayLayout.Bands(0)

            ' Flag für "hat Anhang"
            If .Columns("Docs").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                ' Each block below runs only while the column is not yet Disabled. If a loaded
                ' layout already has it Disabled, the block is skipped, so the defaults such as
                ' Hidden=True do not undo a user's later choice to show it.
                .Columns("Docs").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                .Columns("Docs").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns("Docs").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .Columns("Docs").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Docs").ColumnChooserCaption = "Anlagen"
                .Columns("Docs").Header.Caption = ""
                ' Width, MinWidth and MaxWidth are all 25, which pins the icon column to 25
                ' pixels.
                .Columns("Docs").Width = 25
                .Columns("Docs").MinWidth = 25
                .Columns("Docs").MaxWidth = 25
                .Columns("Docs").Hidden = True
            End If

            If .Columns("Weiterverrechnung").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                .Columns("Weiterverrechnung").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                .Columns("Weiterverrechnung").Hidden = True
                .Columns("Weiterverrechnung").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                ' With this format, 1234567.5 is shown as 1,234,567.50, using the current
                ' culture's separators.
                .Columns("Weiterverrechnung").Format = "##,###,##0.00"
                .Columns("Weiterverrechnung").Width = 95
                .Columns("Weiterverrechnung").Header.Caption = "Weiterverrechnung"
                .Columns("Weiterverrechnung").ColumnChooserCaption = "Weiterverrechnung"
            End If

            If .Columns("Bemerkungen").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                .Columns("Bemerkungen").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                .Columns("Bemerkungen").Hidden = True
            End If

            If .Columns("Projektbezeichnung").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                .Columns("Projektbezeichnung").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                .Columns("Projektbezeichnung").Hidden = True
            End If

            If .Columns("Datum").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                .Columns("Datum").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                .Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Datum").Hidden = True
            End If

            ' Unless option PARKM4.x6 is "J", Weiterverrechnung is hidden and removed from the
            ' chooser, even when the block above was skipped.
            If Programmoptionen.PARKM4.x6 <> "J" Then
                .Columns("Weiterverrechnung").Hidden = True
                .Columns("Weiterverrechnung").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            End If

            ' When option PARKM2.x6 is "F", both paid columns are hidden and cannot be chosen.
            If Programmoptionen.PARKM2.x6 = "F" Then
                .Columns("Bezahlt Netto").Hidden = True
                .Columns("Bezahlt Netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Bezahlt Brutto").Hidden = True
                .Columns("Bezahlt Brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            End If

            .Columns("Garantie bis").ColumnChooserCaption = "Gewährleistung"
            .Columns("Garantie bis").Header.Caption = "Gewährleistung"

            ' Filter für alle Summenspalten erlauben
            .Columns("Vergabesumme Netto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            ' The filter row is enabled for each amount column, including the paid and
            ' Haftrücklass columns that may have been hidden above.
            .Columns("Vergabesumme Brutto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .Columns("Nachträge Netto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .Columns("Nachträge Brutto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .Columns("Prognose Netto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .Columns("Prognose Brutto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .Columns("Rechnungssumme Netto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .Columns("Rechnungssumme Brutto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .Columns("Bezahlt Netto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .Columns("Bezahlt Brutto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .Columns("Offen Netto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .Columns("Offen Brutto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .Columns("abgerechnet").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .Columns("Haftrücklass").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True


        End With
    End Sub

    ''' <summary>
    ''' Runs for each row as it is initialized. A row whose Datum is earlier than 1 Jan 1902 is
    ''' shown in white on salmon.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        If syFunktionen.CheckDBNull(e.Row.Cells("Datum").Value, syKonstanten.enumObjectType.DateTimeType) < DateSerial(1902, 1, 1) Then
            e.Row.Appearance.BackColor = Color.Salmon
            e.Row.Appearance.ForeColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Each column move writes the layout to the user path, which InitializeLayout reads first the
    ''' next time.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        ' Herstellung der Variablen für das Userlayout
        ' Layoutdatei aus User-application-folder
        Dim strLayout As String = syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        ' The second argument selects, as a numeric flag value, which property categories are
        ' written to the file.
        UltraGrid1.DisplayLayout.SaveAsXml(strLayout, CType(2324, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub

    Private Sub Toolbar_ToolbarModified(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        ' Layout nach Änderung speichern
        Dim stoolbarlayout As String = syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        ' Each toolbar change is saved to the per-user .toolbar file, which InitializeLayout
        ' prefers on the next load.
        Toolbar.SaveAsXml(stoolbarlayout, True)
    End Sub

    ''' <summary>
    ''' Enter clears both column filters and adds a Contains condition for each box that has a
    ''' value. With txtGEWERK "Elektro" and txtLIEF empty, only Gew.Bezeichnung is filtered.
    ''' Clearing first stops conditions from piling up on repeated Enter.
    ''' </summary>
    Private Sub txtGEWERK_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGEWERK.KeyDown
        If e.KeyCode = Keys.Return Then
            txtGEWERK.SelectAll()
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Gew.Bezeichnung").FilterConditions.Clear()
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Clear()
            If txtGEWERK.Value <> Nothing Then
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Gew.Bezeichnung").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Contains, txtGEWERK.Value)
            End If
            If txtLIEF.Value <> Nothing Then
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Contains, txtLIEF.Value)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Uses the same logic as txtGEWERK_KeyDown, so Enter in either box applies both filters from
    ''' the current values.
    ''' </summary>
    Private Sub txtLIEF_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLIEF.KeyDown
        If e.KeyCode = Keys.Return Then
            txtLIEF.SelectAll()
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Gew.Bezeichnung").FilterConditions.Clear()
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Clear()
            If txtGEWERK.Value <> Nothing Then
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Gew.Bezeichnung").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Contains, txtGEWERK.Value)
            End If
            If txtLIEF.Value <> Nothing Then
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Contains, txtLIEF.Value)
            End If
        End If
    End Sub

    ''' <summary>
    ''' When checked, rows whose abgerechnet value is "*" are filtered out. Unchecking clears every
    ''' condition on that column.
    ''' </summary>
    Private Sub CHKoffene_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHKoffene.CheckedChanged
        If CHKoffene.Checked Then
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("abgerechnet").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.NotEquals, "*")
        Else
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("abgerechnet").FilterConditions.Clear()
        End If
    End Sub

    Private Sub txtGEWERK_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGEWERK.GotFocus
        txtGEWERK.SelectAll()
    End Sub

    Private Sub txtLIEF_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLIEF.GotFocus
        txtLIEF.SelectAll()
    End Sub

    ''' <summary>
    ''' F4 in the project-number box opens the project search like the editor button. The key is
    ''' still passed to the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F4 Then
            If txtPROJEKTNR.Focused = True Then
                ' The handler uses neither argument, so a dummy sender and Nothing are passed.
                txtPROJEKTNR_EditorButtonClick("", Nothing)
            End If

        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Search results are read right after construction. An empty ErgPJname means no project was
    ''' chosen, and nothing changes.
    ''' </summary>
    Private Sub txtPROJEKTNR_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPROJEKTNR.EditorButtonClick
        If txtPROJEKTNR.Text = "0" Then txtPROJEKTNR.Value = 0

        ' The mouse position is stored in shared globals before the search object is created.
        syKonstanten.gMousePosX = Windows.Forms.Control.MousePosition.X
        syKonstanten.gMousePosY = Windows.Forms.Control.MousePosition.Y

        ' PJ-Suchmaske aufrufen 
        '==========================================
        Dim CurrPJ_Search As New Projekt_SEL_PJname_show

        If Len(CurrPJ_Search.ErgPJname) <> 0 Then
            txtPROJEKTNR.SelectAll()
            txtPROJEKTNR.Text = CurrPJ_Search.ErgPJprojektnr
            ' Shows the name with the project code in brackets, so name "Neubau" with code "P01"
            ' is shown as "Neubau (P01)".
            txtPJNAME.Text = CurrPJ_Search.ErgPJname & " (" & CurrPJ_Search.ErgPJprojektcode & ")"
            ' Hauptmaske aktualisieren
            Wvertrag_LST_WVprojektnr_show(CType(txtPROJEKTNR.Value, Long))
        End If

    End Sub

    ''' <summary>
    ''' On every key, an empty or "0" text is normalized to Value 0. On Enter, a positive number is
    ''' checked by looking up its name, and an unknown number shows a message without reloading. A
    ''' value of 0 shows "(alle)" and loads the list for 0.
    ''' </summary>
    Private Sub txtPROJEKTNR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPROJEKTNR.KeyDown
        If Trim(txtPROJEKTNR.Text) = "" Or Trim(txtPROJEKTNR.Text) = "0" Then
            txtPROJEKTNR.Text = "0"
            txtPROJEKTNR.Value = 0
        End If

        If e.KeyCode = Keys.Return Then
            txtPROJEKTNR.SelectAll()

            ' Only positive numbers are looked up. 0 and anything not greater than 0 fall through
            ' to the "(alle)" branch.
            If txtPROJEKTNR.Value > 0 Then
                ' === Projektnummer prüfen
                txtPJNAME.Text = PROJEKT.GetF_PJname(CType(txtPROJEKTNR.Value, Long))
                If txtPJNAME.Text = "" Then
                    MsgBox("Projektnummer ungültig", MsgBoxStyle.Exclamation, "Auswahl Projekt")
                    Exit Sub
                End If
            Else
                txtPJNAME.Text = "(alle)"
            End If
            ' Hauptmaske aktualisieren
            Wvertrag_LST_WVprojektnr_show(CType(txtPROJEKTNR.Value, Long))

        End If
    End Sub

    ''' <summary>
    ''' Keeps Value as the number 0 when the text is "0", matching the KeyDown normalization.
    ''' </summary>
    Private Sub txtPROJEKTNR_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPROJEKTNR.Leave
        If txtPROJEKTNR.Text = "0" Then txtPROJEKTNR.Value = 0
    End Sub

    ''' <summary>
    ''' An empty box becomes "0" on entry, and selecting all lets typing replace it.
    ''' </summary>
    Private Sub txtPROJEKTNR_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPROJEKTNR.GotFocus
        If txtPROJEKTNR.Text = "" Then txtPROJEKTNR.Text = "0"
        If txtPROJEKTNR.Text = "0" Then txtPROJEKTNR.Value = 0
        txtPROJEKTNR.SelectAll()
    End Sub

    ''' <summary>
    ''' Closing the dropdown stores the chosen item's DataValue in lWCD, or "" when nothing is
    ''' selected. It then reloads the list for the current lWVprojektnr.
    ''' </summary>
    Private Sub txtWCD_AftercloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWCD.AfterCloseUp
        If txtWCD.SelectedItem IsNot Nothing Then
            lWCD = txtWCD.SelectedItem.DataValue
        Else
            lWCD = ""
        End If

        Wvertrag_LST_WVprojektnr_show(lWVprojektnr)
    End Sub

    ''' <summary>
    ''' Enter follows the same path as closing the dropdown, so both ways of choosing give the same
    ''' lWCD and reload.
    ''' </summary>
    Private Sub txtWCD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWCD.KeyDown
        If e.KeyCode = Keys.Return Then
            If txtWCD.SelectedItem IsNot Nothing Then
                lWCD = txtWCD.SelectedItem.DataValue
            Else
                lWCD = ""
            End If
            Wvertrag_LST_WVprojektnr_show(lWVprojektnr)
        End If
    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Excel uses the grid's .NET format string, so the "##,###,##0.00" format on
        ' Weiterverrechnung carries into the workbook.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' The workbook uses the invariant culture rather than the current user's culture.
        e.Workbook.Culture = Globalization.CultureInfo.InvariantCulture
    End Sub

    Private Sub UltraGridExcelExporter1_CellExporting(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportingEventArgs) Handles UltraGridExcelExporter1.CellExporting
        ' Cells of Bitmap columns are skipped, so image values are not written to Excel.
        If e.GridColumn.DataType.Name = "Bitmap" Then e.Cancel = True

    End Sub
End Class
