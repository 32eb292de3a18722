' Loads and runs the address search screen. Adresse_SUCHEN_show must be called first: it stores
' the call mode in lAufruf, reads the permission level into gSec, fills the lookup lists and
' builds the result table dT that Ultragrid1 is bound to. cmdSearch_Click then runs a search
' routine chosen by the active tab. The grid events restore the saved layout, mark rows flagged in
' "gelöscht" and make every cell read-only. The toolbar edits, removes or exports the shown hits,
' and editing and removal need gSec "2". Only cmdVerteiler hands dT back through ErgListe; cmdExit
' clears ErgListe and stores the parent's size.
Imports GBO
Imports GBO.Enumerations
Imports VELLENIA.Systemfunktionen
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl

Partial Public Class Adresse_SUCHEN
   Inherits System.Windows.Forms.UserControl

   ''' <summary>
   ''' The call mode "GF" selects the VKSTATUS loader and shows cmdVerteiler. The mode "AD" later
   ''' makes a double-click raise Adresse_SUCHEN_Click instead of calling Update_Record. Any runtime
   ''' error jumps to Fehler and is shown in a message box.
   ''' </summary>
   Public Sub Adresse_SUCHEN_show(nAufruf As String)
      'Subroutine: Maske laden und konfigurieren

      On Error GoTo Fehler

      ' lAufruf is kept for UltraGrid1_DoubleClickRow, which branches on it after this method has
      ' returned.
      lAufruf = nAufruf
      ' Tab "E" is hidden when gPgmEF is False or the option character is a blank. Further down,
      ' its Enabled state is also tied to gPgmEF.
      If gPgmEF = False Or GBO.Programmoptionen.PARSY3.x5 = " " Then TabControl.Tabs.Item("E").Visible = False
      If GBO.Programmoptionen.PARSY5.x6 = "J" Then TabControl.Tabs.Item("I").Visible = True

      ' A level of "0" ends setup here, before the lookup lists and the result table are prepared,
      ' so the grid stays unbound. The toolbar later accepts edit and remove only for level "2".
      gSec = GBO.A_BO.GetSecurity(gWinUser, "ADRESSE")
      If gSec = "0" Then Exit Sub

      ' The extra field definitions are bound first, then Zusatzfelder_einlesen runs.
      ' cmdRefresh_Click uses the same call to reset them.
      ec_Feldname.DataSource = GBO.A_BO.LadeZusatzfelder
      Zusatzfelder_einlesen()

      ' Exactly one of these two assignments applies, because the conditions are complementary.
      ' "GF" uses LadeCodetabelle_VKSTATUS; any other mode uses the generic code table with "A".
      If nAufruf = "GF" Then TxtXXXvkstatus.DataSource = GBO.A_BO.LadeCodetabelle_VKSTATUS("VKSTATUS")
      If nAufruf <> "GF" Then TxtXXXvkstatus.DataSource = GBO.A_BO.LadeCodetabelle("VKSTATUS", "A")
      xADquelle.DataSource = GBO.A_BO.LadeCodetabelle("ADRESSHERKUNFT", "A")

      ' The default for xDatum2 is the current moment moved back by one year. cmdRefresh_Click
      ' does not reset it.
      xDatum2.Value = DateAdd(DateInterval.Year, +(-1), Now)

      'Trefferliste initialisieren:
      dT.Clear()
      ' DataTable.Clear removes only rows, so on a repeated call the columns survive and this
      ' block is skipped. The schema, including the extra columns, is built only once per table.
      If dT.Columns.Count = 0 Then
         dT.Columns.Add("Nr.", GetType(Int64))
         dT.Columns.Add("Suchbegriff", GetType(String))
         dT.Columns.Add("Firma", GetType(String))
         dT.Columns.Add("Funktion", GetType(String))
         dT.Columns.Add("Strasse", GetType(String))
         dT.Columns.Add("Land", GetType(String))
         dT.Columns.Add("Plz", GetType(String))
         dT.Columns.Add("Ort", GetType(String))
         dT.Columns.Add("Zuname", GetType(String))
         dT.Columns.Add("Vorname", GetType(String))
         dT.Columns.Add("Tel-Privat", GetType(String))
         dT.Columns.Add("Tel-Firma", GetType(String))
         dT.Columns.Add("Mobil Nummer 1", GetType(String))
         dT.Columns.Add("Mobil Nummer 2", GetType(String))
         dT.Columns.Add("eMail", GetType(String))
         dT.Columns.Add("Bemerkungen", GetType(String))
         dT.Columns.Add("Zuständig", GetType(String))
         dT.Columns.Add("Geburtsdatum", GetType(String))
         dT.Columns.Add("gelöscht", GetType(String))
         dT.Columns.Add("geändert am", GetType(DateTime))
         dT.Columns.Add("geändert von", GetType(String))
         ' Each row of gDTfldref adds one column of the default String type, named "_" plus its
         ' FLDname; a field "Hobby" becomes "_Hobby". The loop runs from 1 to Count and reads
         ' index i - 1, so it covers rows 0 to Count - 1. UltraGrid1_InitializeRow checks the
         ' underscore prefix.
         If gDTfldref.Rows.Count > 0 Then
            For i As Integer = 1 To gDTfldref.Rows.Count
               dT.Columns.Add("_" & gDTfldref.Rows(i - 1)("FLDname"))
            Next
         End If
      End If
      Ultragrid1.DataSource = dT

      TabControl.Tabs.Item("E").Enabled = gPgmEF

      ' cmdVerteiler, which returns dT through ErgListe, is visible only in "GF" mode.
      If nAufruf = "GF" Then cmdVerteiler.Visible = True Else cmdVerteiler.Visible = False

      'Search-Object initialisieren und anzeigen:
      Adresse_INT11.Suchen_init()
      optSearch.CheckedIndex = 0

      'Focus setzen:
      xAnfang.Focus()
      Exit Sub
Fehler:
      MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ADRESSE_LST_show")
   End Sub

   ''' <summary>
   ''' Dispatches on the clicked tool's key. Any error jumps to ERR_CMD_Kopf and is shown in a
   ''' message box.
   ''' </summary>
   Private Sub Toolbar_ToolClick(sender As Object, e As ToolClickEventArgs) Handles Toolbar.ToolClick

      Dim strToolKey As String
      On Error GoTo ERR_CMD_Kopf

      strToolKey = e.Tool.Key

      Select Case strToolKey

         Case "Ändern"
            ' Both editing and removal compare gSec with "2" and stop with a message otherwise.
            ' The other tools check no level.
            If gSec <> "2" Then MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ADRESSE") : Exit Sub
            Update_Record("UPD")

         Case "Löschen"
            If gSec <> "2" Then MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ADRESSE") : Exit Sub
            If Ultragrid1.ActiveRow Is Nothing Then 'Check ob überhaupt eine Zeile existiert
               MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar") : Exit Sub
            End If
            Dim AD_SUC_Daten As New AD_SUC
            ' The grid's ListIndex is zero-based, and Get_AD_SUC is called with that index plus
            ' one, so the first row (ListIndex 0) fetches entry 1.
            AD_SUC_Daten = mADRESSEListe.Get_AD_SUC(Ultragrid1.ActiveRow.ListIndex + 1)
            rC = MsgBox("Adresse » " & AD_SUC_Daten.ADsube & " « aus Trefferliste entfernen?", MsgBoxStyle.YesNo, "Entfernen bestätigen")
            ' Only on Yes is the entry passed to Delete_AD_SUC_Single and the list redrawn by
            ' Show_Adressen. No leaves both untouched.
            If rC = vbYes Then
               AD_SUC_Daten.Delete_AD_SUC_Single(AD_SUC_Daten)
               Show_Adressen()
            End If

         Case "Spalten"
            ShowSpaltenAuswahlDialog(Me.ParentForm, Ultragrid1)

         Case "Toolbar anzeigen"
            Toolbar.Visible = True
            Toolbar.Toolbars.Item("Toolbar").Visible = True

         Case "Export Anzeige"
            ' The default path points into the user's temp folder, and the dialog may change it.
            SaveFileDialog1.InitialDirectory = gUserApplPath & "\temp"
            SaveFileDialog1.FileName = gUserApplPath & "\temp\" & "Suche_Adressen" & ".xlsx"
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
               If SaveFileDialog1.FileName = Nothing Then Exit Sub
               ' The extension check ignores case, so a name ending in ".XLSX" keeps its extension.
               If SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) = False Then SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
               ' Exports Ultragrid1 as currently displayed to an xlsx workbook. The file is opened
               ' for viewing only if it exists afterwards.
               UltraGridExcelExporter1.Export(Ultragrid1, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
               If FileExists(SaveFileDialog1.FileName) = False Then Exit Sub
               P_OpenFile(SaveFileDialog1.FileName, "VIEW")
            End If

         Case "Export Details"
            ' LadeDatenExport runs before the dialog, so the detail data is loaded even when the
            ' dialog is cancelled. This branch exports UltraGrid2 rather than the visible list.
            LadeDatenExport()
            SaveFileDialog1.InitialDirectory = gUserApplPath & "\temp"
            SaveFileDialog1.FileName = gUserApplPath & "\temp\" & "Suche_Adressen" & ".xlsx"
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
               If SaveFileDialog1.FileName = Nothing Then Exit Sub
               If SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) = False Then SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
               UltraGridExcelExporter1.Export(UltraGrid2, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
               If FileExists(SaveFileDialog1.FileName) = False Then Exit Sub
               P_OpenFile(SaveFileDialog1.FileName, "VIEW")
            End If

      End Select
      Exit Sub
ERR_CMD_Kopf:
      MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
   End Sub

   Private Sub UltraGrid1_DoubleClickRow(sender As Object, e As DoubleClickRowEventArgs) Handles Ultragrid1.DoubleClickRow
      ' In "AD" mode the full ADRESSE is read by the hit's ADadnr, with the same index shift as
      ' for removal, and handed to listeners through Adresse_SUCHEN_Click. In every other mode a
      ' double-click calls Update_Record("UPD") like the "Ändern" tool.
      If lAufruf = "AD" Then
         Dim AD As New ADRESSE
         AD = AD.Read_ADRESSE(mADRESSEListe.Get_AD_SUC(Ultragrid1.ActiveRow.ListIndex + 1).ADadnr, False)

         Dim args As New ADRESSE_Args(AD)
         RaiseEvent Adresse_SUCHEN_Click(Me, args)
      Else
         Update_Record("UPD")
      End If
   End Sub

   'EVENT:   ist beim Laden und  nach Spaltenbewegungen in Ultragrid auszuführen
   Private Sub UltraGrid1_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles Ultragrid1.InitializeLayout
      ' A per-user layout in gUserApplPath wins over the shared one under gPath\config, and if
      ' neither exists the grid keeps its default layout. UltraGrid1_AfterColPosChanged writes the
      ' user file, so after the first column move the shared file is no longer loaded.
      Dim LayoutFilePath As String = gPath & "\config\" & Me.Name & ".layout"
      Dim UserLayoutFilePath As String = gUserApplPath & "\" & Me.Name & ".layout"

      If FileExists(UserLayoutFilePath) = True Then
         Ultragrid1.DisplayLayout.LoadFromXml(UserLayoutFilePath)
      Else
         If FileExists(LayoutFilePath) = True Then
            Ultragrid1.DisplayLayout.LoadFromXml(LayoutFilePath)
         End If
      End If

      Dim ToolbarLayoutFilePath As String = gPath & "\config\" & Me.Name & ".toolbar"
      Dim UserToolbarLayoutFilePath As String = gUserApplPath & "\" & Me.Name & ".toolbar"
      ' The shared appearance objects from the global settings are applied again each time the
      ' layout initializes.
      Toolbar.DockAreaAppearance = gAppHeader
      grpHeader.Appearance = gAppHeader
      grpBottom.Appearance = gAppBottom
      TabControl.Appearance = gAppTab
      TabControl.ActiveTabAppearance = gAppTabActiv
      TabControl.ClientAreaAppearance = gAppTabClient
      Ultragrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
      Ultragrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

      '--- Filter löschen, UITypen einstellen
      Ultragrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

      ' Existing column filters are cleared first. Then header filter icons backed by the
      ' dialog-based filter provider are attached.
      Dim provider As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider()
      e.Layout.Override.FilterUIProvider = provider
      e.Layout.Override.FilterUIType = FilterUIType.HeaderIcons
      '-----------
   End Sub

   'EVENT:   ist bei jeder Zeile sowie aller Griddaten laden aufzurufen
   Private Sub UltraGrid1_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles Ultragrid1.InitializeRow
      ' Rows whose "gelöscht" cell holds "*" get a flat wheat background; the other rows keep the
      ' default appearance.
      If e.Row.Cells("gelöscht").Value = "*" Then
         'Background-Color f. Zeile Löschen
         e.Row.Appearance.BackColor = Color.FromKnownColor(System.Drawing.KnownColor.Wheat)
         e.Row.Appearance.BackGradientStyle = GradientStyle.None
      End If

      Dim Celldurchlauf As Infragistics.Win.UltraWinGrid.CellEnumerator = e.Row.Cells.GetEnumerator

      ' Every cell is set to NoEdit, so the grid is display-only. Cells that carry the "_" prefix
      ' used for the extra fields also switch their column to multi-line display.
      While Celldurchlauf.MoveNext()      'Alle Spalten in Ultragrid von links nach rechts (in dieser Reihenfolge wie links sichtbar) durchlaufen und je Spalte:
         With Celldurchlauf.Current       ' aktuelle Zelle
            .Activation = Activation.NoEdit
            'Falls ExtraFelder dann zeilenumbrüche erlauben:
            If .AccessibilityObject.Name.StartsWith("_") Then
               .Column.CellMultiLine = DefaultableBoolean.True
            End If
         End With
      End While

   End Sub
   Private Sub UltraGrid1_AfterColPosChanged(sender As Object, e As AfterColPosChangedEventArgs) Handles Ultragrid1.AfterColPosChanged
      'EVENT:   ist bei jeder Änderung der Spaltenreihenfolge oder Spaltengröße aufzurufen
      Dim LayoutFilePath As String
      LayoutFilePath = gUserApplPath & "\" & Me.Name & ".layout"
      ' Saves to the user path, which UltraGrid1_InitializeLayout prefers on the next load. The
      ' number is cast to PropertyCategories to choose which layout properties are written.
      Ultragrid1.DisplayLayout.SaveAsXml(LayoutFilePath, CType(276, PropertyCategories))
   End Sub
   Private Sub Toolbar_ToolbarModified(sender As Object, e As ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
      Dim LayoutFilePath As String
      ' Toolbar changes are written to a per-user ".toolbar" file.
      LayoutFilePath = gUserApplPath & "\" & Me.Name & ".toolbar"
      Toolbar.SaveAsXml(LayoutFilePath, True)
   End Sub

   ''' <summary>
   ''' These GotFocus handlers select the whole content, so typing replaces the previous criterion.
   ''' </summary>
   Private Sub xAnfang_GotFocus(sender As Object, e As EventArgs) Handles xAnfang.GotFocus
      xAnfang.SelectAll()
   End Sub
   Private Sub xGebdB_GotFocus(sender As Object, e As EventArgs) Handles xGebdB.GotFocus
      xGebdB.SelectAll()
   End Sub
   Private Sub xGebdV_GotFocus(sender As Object, e As EventArgs) Handles xGebdV.GotFocus
      xGebdV.SelectAll()
   End Sub
   Private Sub xPlzV_GotFocus(sender As Object, e As EventArgs) Handles xPlzV.GotFocus
      xPlzV.SelectAll()
   End Sub
   Private Sub xPlzB_GotFocus(sender As Object, e As EventArgs) Handles xPlzB.GotFocus
      xPlzB.SelectAll()
   End Sub
   Private Sub txtProjektnr_GotFocus(sender As Object, e As EventArgs) Handles txtProjektnr.GotFocus
      txtProjektnr.SelectAll()
   End Sub
   Private Sub txtProjektnr2_GotFocus(sender As Object, e As EventArgs) Handles txtProjektnr2.GotFocus
      txtProjektnr2.SelectAll()
   End Sub

   Private Sub TabControl_ActiveTabChanged(sender As Object, e As ActiveTabChangedEventArgs) Handles TabControl.ActiveTabChanged
      Dim strTabKey As String = e.Tab.Key
      ' Switching to "A" or "S" moves focus to the first criterion of that tab; "E" and other keys
      ' leave the focus unchanged.
      Select Case strTabKey
         Case "A"
            xAnfang.Focus()
            xAnfang.SelectAll()
         Case "E"
         Case "S"
            xPlzV.Focus()
            xPlzV.SelectAll()
      End Select
   End Sub

   Private Sub txtProjektnr_Leave(sender As Object, e As EventArgs) Handles txtProjektnr.Leave
      ' Each time the field is left, the number is converted with CLng and the project name is
      ' looked up again, so an edited number refreshes txtPJname.
      txtPJname.Text = PROJEKT.GetF_PJname(CLng(txtProjektnr.Value))
   End Sub
   Private Sub txtProjektnr2_Leave(sender As Object, e As EventArgs) Handles txtProjektnr2.Leave
      txtPJname2.Text = PROJEKT.GetF_PJname(CLng(txtProjektnr2.Value))
   End Sub

   ''' <summary>
   ''' F4 is never reported as handled. Every key is then passed on to the base implementation.
   ''' </summary>
   Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
      If keyData = Keys.F4 Then
         ' The three picker handlers do not read sender or e, so calling one with "" and Nothing
         ' opens the same picker as its editor button. Only the focused field's picker opens.
         If txtProjektnr.Focused Then txtProjektnr_EditorButtonClick("", Nothing)
         If txtProjektnr2.Focused Then txtProjektnr2_EditorButtonClick("", Nothing)
         If xZustaendig.Focused Then xZustaendig_EditorButtonClick("", Nothing)
      End If
      Return MyBase.ProcessCmdKey(msg, keyData)
   End Function

   '>>>>>>>>>>>>>>>>>> Subs zum Projekte suchen >>>>>>>>>>>>>>>>
   Private Sub txtProjektnr_EditorButtonClick(sender As Object, e As EditorButtonEventArgs) Handles txtProjektnr.EditorButtonClick
      'Setzt die Formular-Position
      gMousePosX = MousePosition.X
      gMousePosY = MousePosition.Y

      ' The picker's result is read from its properties after construction. Len of a non-empty
      ' name is nonzero and counts as True, so an empty name leaves both fields unchanged.
      Dim PRJ_SUC = New Projekt_SEL_PJname_show

      If Len(PRJ_SUC.ErgPJname) Then
         txtProjektnr.Text = PRJ_SUC.ErgPJprojektnr
         txtPJname.Text = PRJ_SUC.ErgPJname
      End If
   End Sub
   Private Sub txtProjektnr2_EditorButtonClick(sender As Object, e As EditorButtonEventArgs) Handles txtProjektnr2.EditorButtonClick
      'Setzt die Formular-Position
      gMousePosX = MousePosition.X
      gMousePosY = MousePosition.Y

      ' Same flow as the first project picker, but it fills the second project number and name.
      Dim PRJ_SUC = New Projekt_SEL_PJname_show

      If Len(PRJ_SUC.ErgPJname) Then
         txtProjektnr2.Text = PRJ_SUC.ErgPJprojektnr
         txtPJname2.Text = PRJ_SUC.ErgPJname
      End If
   End Sub
   Private Sub xZustaendig_EditorButtonClick(sender As Object, e As EditorButtonEventArgs) Handles xZustaendig.EditorButtonClick
      gMousePosX = MousePosition.X
      gMousePosY = MousePosition.Y
      ' An empty ErgUSRbenutzer gives Len 0, which counts as False and leaves xZustaendig
      ' unchanged.
      Dim U As New Benutzer_SEL_USRname_show("")
      If Len(U.ErgUSRbenutzer) Then xZustaendig.Text = U.ErgUSRbenutzer
   End Sub

   Private Sub Adresse_SUCHEN_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
   End Sub

   Private Sub TabControl_ActiveTabChanging(sender As Object, e As ActiveTabChangingEventArgs) Handles TabControl.ActiveTabChanging
      ' cmdDelete is hidden on each tab change, just as at the start of each search.
      cmdDelete.Visible = False
   End Sub

   ''' <summary>
   ''' The grid's .NET format string is passed through unchanged as the Excel format.
   ''' </summary>
   Private Sub UltraGridExcelExporter1_InitializeColumn(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
      'Konvertierung von System Format String (FrameworkFormatStr) zu Excel Format String (ExcelFormatStr)
      e.ExcelFormatStr = e.FrameworkFormatStr
   End Sub

   Private Sub UltraGridExcelExporter1_ExportStarted(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
      e.Workbook.Culture = Globalization.CultureInfo.InvariantCulture  'erzwingt Punkte als Dezimaltrennszeichen (unabhängig vom Windows Regions-Einstellung)
   End Sub

   Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
      cmdDelete.Visible = False

      Cursor = Cursors.WaitCursor
      ' xSQLint holds the length of the text returned by Suchen, and lengths up to 18 are stored
      ' as 0: 12 gives 0, and 40 stays 40. xSQLeig records the row count of dtF before the search
      ' runs.
      xSQLint = Len(Adresse_INT11.Suchen())
      If xSQLint <= 18 Then xSQLint = 0
      xSQLeig = dtF.Rows.Count

      ' The active tab picks the search routine; "E" and "I" pass True to theirs.
      Select Case TabControl.ActiveTab.Key 'Tabkey 
         Case "A"
            Search_Adressen_SQL_A()
            xAnfang.SelectAll()

         Case "S"
            Search_Adressen_SQL_S()
            xPlzV.Focus()
            xPlzV.SelectAll()

         Case "E"
            ' *** Search_Addresses:
            Search_Adressen(True)

         Case "I"
            'Zusatzfelder-Variante
            Search_Adressen_SQL_I(True)

         Case "D"
            'Detail-Varianten-Suche
            Search_Adressen_SQL_D()

      End Select

      Cursor = Cursors.Default
   End Sub

   Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
      ' ErgListe is cleared, so the caller gets no result list. If storing the parent's size
      ' fails, the error is shown and the parent is still disposed.
      ErgListe = Nothing
      Try
         SaveSetting("Pelvetor", "AD_SUC", "Size.Height", Me.Parent.Height)
         SaveSetting("Pelvetor", "AD_SUC", "Size.Width", Me.Parent.Width)
      Catch ex As Exception
         MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SaveSetting")
      End Try
      Me.Parent.Dispose()
   End Sub

   Private Sub cmdRefresh_Click(sender As Object, e As EventArgs) Handles cmdRefresh.Click
      ' Resets the search criteria. xADquelle is set to "0" rather than emptied, and xDatum2 keeps
      ' its value.
      xAnfang.Text = ""
      xPlzV.Text = ""
      xPlzB.Text = ""

      xGebdV.Value = Nothing
      xGebdB.Value = Nothing
      xADquelle.Text = "0"
      xZustaendig.Text = Nothing

      xDatum.Value = Nothing
      xDatumÄnd.Value = Nothing
      xDatumNeu.Value = Nothing

      txtProjektnr.Value = Nothing
      txtProjektnr2.Value = Nothing
      txtPJname.Text = Nothing
      txtPJname2.Text = Nothing
      TxtXXXvkstatus.Text = Nothing
      txtXXXerda.Value = Nothing

      Zusatzfelder_einlesen()
   End Sub

   Private Sub cmdVerteiler_Click(sender As Object, e As EventArgs) Handles cmdVerteiler.Click
      ' Hands the whole table dT back through ErgListe, including rows hidden only by grid
      ' filters, then closes the parent.
      ErgListe = dT
      Me.Parent.Dispose()
   End Sub

   Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
      'Löscht alle gefilterten Kontakte aus dem Ergebnis

      Dim msgRC As MsgBoxResult = MsgBox("ACHTUNG: Alle Kontakte der Ergebnisliste werden gelöscht!", +MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, "Adressen löschen")
      ' Cancel ends the method; OK continues to the deletion.
      If msgRC = MsgBoxResult.Cancel Then Exit Sub

      Dim iCount As Int64
      'Von oben nach unten, aber nur die nicht-gefilterten-Datensätze löschen:
      For Each rw As UltraGridRow In Ultragrid1.Rows
         ' Only rows that pass the current grid filters are deleted, each by its "Nr." value.
         ' iCount counts the delete calls.
         If rw.IsFilteredOut = False Then
            GBO.A_BO.Adresse_löschen(rw.Cells("Nr.").Value, False)
            iCount = iCount + 1
         End If
      Next

      MsgBox("HINWEIS: " & iCount & " Adressen wurden gelöscht.")
      ' Re-running the search with the unchanged criteria refreshes the list after the deletions.
      cmdSearch_Click(sender, e)

   End Sub
End Class
