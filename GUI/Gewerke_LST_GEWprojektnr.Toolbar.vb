Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports VELLENIA.syKonstanten

Partial Public Class Gewerke_LST_GEWprojektnr
    Inherits System.Windows.Forms.UserControl

#Region "Toolbar Click: Toolbar_ToolClick(sender As System.Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)"

    ''' <summary>
    ''' Each toolbar click is dispatched by the tool's key text, so every Case string must match the
    ''' key of a tool on the toolbar. A key with no matching Case does nothing.
    ''' </summary>
    Private Sub Toolbar_ToolClick(sender As Object, e As ToolClickEventArgs) Handles Toolbar.ToolClick
        ' Any runtime error in any branch jumps to the handler at the end, which shows the error
        ' number and description. The rest of that branch is then skipped.
        On Error GoTo Err_Toolbar_ToolClick

        Select Case e.Tool.Key

            Case "Neu"
                ' Only security level "2" may use "Neu", "Einfügen", "Ändern", "als Vorlage
                ' sichern" and "Gewerkplan erstellen". The check is repeated in each of these
                ' branches.
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GEWERKE")
                    Exit Sub
                End If
                ' When option PARKM6.x2 is "J", new entry, insertion and deletion of positions are
                ' blocked. "Ändern" is not affected by this option.
                If GBO.Programmoptionen.PARKM6.x2 = "J" Then
                    MsgBox("Die Neueingabe von Positionen wurde" & vbCrLf & "vom Systemadministrator deaktiviert.", , "GEWERKE")
                    Exit Sub
                End If
                ' The mode string tells Update_Record which action to run. This branch passes
                ' "New" and "Ändern" passes "UPD".
                Update_Record("New")

            Case "Einfügen"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GEWERKE")
                    Exit Sub
                End If
                If GBO.Programmoptionen.PARKM6.x2 = "J" Then
                    MsgBox("Das Einfügen von Positionen wurde" & vbCrLf & "vom Systemadministrator deaktiviert.", , "GEWERKE")
                    Exit Sub
                End If

                Dim rGEWERKE As New GBO.GEWERKE
                Dim pbaulos As String
                Dim pgewgruppe As String

                ' An active row is required because the lot and the trade group are taken from it.
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If

                ' The lot from the active row goes into every inserted row. The group only
                ' preselects the template dialog, because each inserted row takes its group from
                ' the template position.
                pbaulos = UltraGrid1.Rows(UltraGrid1.ActiveRow.Index).Cells("Baulos").Value
                pgewgruppe = UltraGrid1.Rows(UltraGrid1.ActiveRow.Index).Cells("Gew.Grp.").Value

                ' The cursor position is stored in shared globals before the template dialog is
                ' created.
                gMousePosX = MousePosition.X
                gMousePosY = MousePosition.Y

                ' gCmdRC is tested right after construction, so the selection is complete once the
                ' constructor returns. A value of "exit" ends the click without inserting
                ' anything.
                Dim gwp As New Gewerk_vorlage_pos_SLM_GWPgwvorlage_show(pgewgruppe, rPJ.PJland3)

                If gCmdRC = "exit" Then
                    Exit Sub
                End If

                Dim rGWP As GBO.GEWERK_VORLAGE_POS

                ' An empty selection inserts nothing, but the list is still reloaded below.
                If (gwp.ErgGWPlist.Count > 0) Then
                    rGWP = New GBO.GEWERK_VORLAGE_POS
                    For Each rGWP In gwp.ErgGWPlist
                        ' The single rGEWERKE object is refilled for every selected template
                        ' position before each insert. For that reason every field, including the
                        ' amounts, is set again on each pass.
                        rGEWERKE.GEWprojektnr = lGEWprojektnr
                        rGEWERKE.GEWbaulos = pbaulos
                        rGEWERKE.GEWgewgruppe = rGWP.GWPgewgruppe
                        rGEWERKE.GEWgewgruppeU = rGWP.GWPgewgruppeU
                        rGEWERKE.GEWgewerknr = rGWP.GWPgewerknr
                        ' The trade number is built from the trimmed group and trade number. For
                        ' example, group "03 " and trade "12" give "03.12".
                        rGEWERKE.GEWnummer = Trim(rGWP.GWPgewgruppe) & "." & Trim(rGWP.GWPgewerknr)
                        rGEWERKE.GEWgwvorlage = rGWP.GWPgwvorlage
                        rGEWERKE.GEWart = rGWP.GWPart
                        rGEWERKE.GEWbezeichnung = rGWP.GWPbezeichnung
                        rGEWERKE.GEWwert = rGWP.GWPwert
                        rGEWERKE.GEWberechnung = rGWP.GWPberechnung
                        rGEWERKE.GEWustproz = rGWP.GWPustproz
                        rGEWERKE.GEWkostenart = rGWP.GWPkostenart
                        rGEWERKE.GEWkonto = rGWP.GWPkonto
                        rGEWERKE.GEWkostSt = rGWP.GWPkostSt
                        rGEWERKE.GEWkostTr = rGWP.GWPkostTr
                        ' All netto, USt and brutto amounts of the eight kinds (ka, ps, ks, vs,
                        ' nt, vp, re, za) start at zero for a position taken from a template.
                        rGEWERKE.GEWka_netto = 0
                        rGEWERKE.GEWps_netto = 0
                        rGEWERKE.GEWks_netto = 0
                        rGEWERKE.GEWvs_netto = 0
                        rGEWERKE.GEWnt_netto = 0
                        rGEWERKE.GEWvp_netto = 0
                        rGEWERKE.GEWre_netto = 0
                        rGEWERKE.GEWza_netto = 0
                        rGEWERKE.GEWka_ust = 0
                        rGEWERKE.GEWks_ust = 0
                        rGEWERKE.GEWps_ust = 0
                        rGEWERKE.GEWvs_ust = 0
                        rGEWERKE.GEWnt_ust = 0
                        rGEWERKE.GEWvp_ust = 0
                        rGEWERKE.GEWre_ust = 0
                        rGEWERKE.GEWza_ust = 0
                        rGEWERKE.GEWka_brutto = 0
                        rGEWERKE.GEWks_brutto = 0
                        rGEWERKE.GEWps_brutto = 0
                        rGEWERKE.GEWvs_brutto = 0
                        rGEWERKE.GEWnt_brutto = 0
                        rGEWERKE.GEWvp_brutto = 0
                        rGEWERKE.GEWre_brutto = 0
                        rGEWERKE.GEWza_brutto = 0
                        rGEWERKE.GEWbemerkung = Nothing
                        rGEWERKE.GEWstoreid = 0
                        rGEWERKE.GEWloek = Nothing
                        ' The first failed insert ends the click. Rows inserted before it stay
                        ' stored, and the reload below is skipped.
                        If Not rGEWERKE.Insert_GEWERKE(rGEWERKE, False) Then
                            Exit Sub
                        End If
                    Next
                End If
                ' The list is reloaded so that the inserted positions appear in the grid.
                Gewerke_LST_GEWprojektnr_show(lGEWprojektnr)

            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GEWERKE")
                    Exit Sub
                End If
                Update_Record("UPD")

            Case "Löschen"
                If GBO.Programmoptionen.PARKM6.x2 = "J" Then
                    MsgBox("Das Löschen von Positionen wurde" & vbCrLf & "vom Systemadministrator deaktiviert.", , "GEWERKE")
                    Exit Sub
                End If
                Delete_Record()

            Case "Spalten"
                ' The column selection dialog is given the parent form as its owner and works on
                ' UltraGrid1.
                Call VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

            Case "Toolbar anzeigen"
                ' Both the control and the inner toolbar named "Toolbar" are made visible.
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True

            Case "als Vorlage sichern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GEWERKE")
                    Exit Sub
                End If
                Call Save_as_GEWEWRK_VORLAGE()

            Case "Einstellungen speichern"
                Dim rGsp As New GBO.BENUTZER_GEW
                If MsgBox("Indiv. Einstellungen für Projekt speichern?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Eistellungen speichern") = MsgBoxResult.No Then
                    Exit Sub
                End If
                ' Settings are kept per project and Windows user. Any stored record for this pair
                ' is deleted, and a fresh one is then inserted.
                rGsp = rGsp.Read_BENUTZER_GEW(lGEWprojektnr, gWinUser, False)
                If rGsp IsNot Nothing Then
                    rGsp.Delete_BENUTZER_GEW(rGsp)
                End If
                rGsp = New GBO.BENUTZER_GEW
                rGsp.USGprojektnr = lGEWprojektnr
                rGsp.USGbenutzer = gWinUser
                ' CInt of a checked box gives -1, and an unchecked box gives 0.
                rGsp.USGnetto = CInt(CHKnetto.Checked)
                rGsp.USGust = CInt(CHKust.Checked)
                rGsp.USGbrutto = CInt(CHKbrutto.Checked)
                rGsp.USGka = CInt(CHKka.Checked)
                rGsp.USGps = CInt(CHKps.Checked)
                rGsp.USGks = CInt(CHKks.Checked)
                rGsp.USGvs = CInt(CHKvs.Checked)
                rGsp.USGpr = CInt(CHKpr.Checked)
                rGsp.USGre = CInt(CHKre.Checked)
                rGsp.USGza = CInt(CHKza.Checked)
                rGsp.USGdiff = CInt(CHKdif.Checked)
                rGsp.USGproz = CInt(CHKproz.Checked)
                rGsp.Insert_BENUTZER_GEW(rGsp)
                MsgBox("Einstellungen für <" & rGsp.USGbenutzer & ">" & vbCrLf & "Projekt <" & txtPJNAME.Text & "> gespeichert", MsgBoxStyle.Information, "Eistellungen speichern")

            Case "Gewerkplan erstellen"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GEWERKE")
                    Exit Sub
                End If

                ' A project number of 0 means that no project is loaded.
                If lGEWprojektnr = 0 Then
                    MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Gewerkplan erstellen")
                    Exit Sub
                End If
                Dim lGEWERKE As New GBO.GEWERKE
                Dim rArgs As GEWERKE_Args
                Dim CHILD As FormWindow
                Dim EHS As GEWERKE_NEW

                ' The new-plan dialog receives an empty GEWERKE in its arguments and the project
                ' number. It is hosted in a FormWindow shown modally.
                rArgs = New GEWERKE_Args(lGEWERKE)
                CHILD = New FormWindow()

                EHS = New GEWERKE_NEW()
                EHS.GEWERKE_NEW_show("", rArgs, lGEWprojektnr)
                CHILD.Controls.Add(EHS)
                CHILD.Text = "   Neuanlage"
                CHILD.ShowDialog()
                CHILD.Dispose()
                ' The list is reloaded only when the dialog has set gCmdRC to "ok".
                If gCmdRC = "ok" Then
                    Call Gewerke_LST_GEWprojektnr_show(lGEWprojektnr)
                End If

            Case "Export"
                ' Init resets lWCD to "" and lKurs to 1, and the list is reloaded from the project
                ' number field. The export therefore reflects that fresh state.
                Call Gewerke_LST_GEWprojektnr_init(txtPROJEKTNR.Value)
                Call Gewerke_LST_GEWprojektnr_show(txtPROJEKTNR.Value)
                SaveFileDialog1.Title = "Aktuelle Ansicht exportieren"
                SaveFileDialog1.InitialDirectory = gUserApplPath & "\temp"
                SaveFileDialog1.FileName = gUserApplPath & "\temp\Kostenübersicht.xlsx"
                If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If SaveFileDialog1.FileName = Nothing Then Exit Sub
                    ' A missing extension is added. For example, "Kosten" becomes "Kosten.xlsx",
                    ' while "Liste.XLSX" is kept because the comparison ignores case.
                    If Not SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then
                        SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
                    End If
                    ' The grid is exported as it is currently shown, in Excel 2007 format.
                    Call UltraGridExcelExporter1.Export(UltraGrid1, SaveFileDialog1.FileName, WorkbookFormat.Excel2007)

                    ' The file is opened for viewing only if the export actually produced it.
                    If Not VELLENIA.syFunktionen.FileExists(SaveFileDialog1.FileName) Then Exit Sub
                    Call VELLENIA.syFunktionen.P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                End If

            Case "Drucken"
                Dim pFOOTER As String
                ' The right header shows the address of the project's client. If that address is
                ' empty, the company name and the postcode and place are used, on two lines.
                pFOOTER = GBO.ADRESSE.GetF_ADsube(rPJ.PJadbauherr, False)
                If pFOOTER = "" Then
                    pFOOTER = gFirma1 + Chr(13) + Chr(10) + gFirmaPlzOrt
                End If
                Call Gewerke_LST_GEWprojektnr_init(txtPROJEKTNR.Value)
                Call Gewerke_LST_GEWprojektnr_show(txtPROJEKTNR.Value)
                ' The print layout uses no borders, rows sized freely to their content and silver
                ' headers. These settings are undone after the preview closes.
                With UltraGrid1
                    .DisplayLayout.Override.RowAppearance.BorderColor = Color.Transparent
                    .DisplayLayout.Override.CellAppearance.BorderColor = Color.Transparent
                    .DisplayLayout.Override.RowSizing = RowSizing.AutoFree
                    .DisplayLayout.Override.RowSizingArea = RowSizingArea.EntireRow
                    .DisplayLayout.Override.HeaderAppearance.BackColor = Color.Silver
                    .DisplayLayout.Override.HeaderAppearance.BackColor2 = Color.Silver

                End With
                ' Page margins are in hundredths of an inch, so 40 gives 0.4 inch at the sides and
                ' 30 gives 0.3 inch at the top and bottom.
                Me.PageSetupDialog1.PageSettings.Landscape = True
                Me.PageSetupDialog1.PageSettings.Margins.Left = 40
                Me.PageSetupDialog1.PageSettings.Margins.Right = 40
                Me.PageSetupDialog1.PageSettings.Margins.Top = 30
                Me.PageSetupDialog1.PageSettings.Margins.Bottom = 30

                ' The left header gives the currency text from gPJwcd and the project name on a
                ' second line.
                Me.UltraGridPrintDocument1.Header.TextLeft = "Kostenübersicht in " & gPJwcd & Chr(13) + Chr(10) + "Projekt: " & txtPJNAME.Text
                Me.UltraGridPrintDocument1.Header.TextRight = pFOOTER

                Me.UltraPrintPreviewDialog1.WindowState = FormWindowState.Maximized
                ' The preview is modal, so the restore below runs only after it is closed.
                Me.UltraPrintPreviewDialog1.ShowDialog()
                With UltraGrid1
                    ' These values return the grid to its screen layout: fixed row height, silver
                    ' borders and the system highlight colours in the headers.
                    .DisplayLayout.Override.RowSizing = RowSizing.Fixed
                    .DisplayLayout.Override.RowSizingArea = RowSizingArea.Default
                    .DisplayLayout.Override.RowAppearance.BorderColor = Color.Silver
                    .DisplayLayout.Override.CellAppearance.BorderColor = Color.Silver
                    .DisplayLayout.Override.HeaderAppearance.BackColor = SystemColors.Highlight
                    .DisplayLayout.Override.HeaderAppearance.BackColor2 = SystemColors.Window
                End With

            Case "Rohentnahmen"
                ' As with "Einfügen", the cursor position is stored before the entry list is
                ' created for the project.
                gMousePosX = MousePosition.X
                gMousePosY = MousePosition.Y
                Dim rPJEN As New Projekt_EN_LST_show(lGEWprojektnr)


            Case "Suchen"
                Dim i As Long
                ' Empty search text jumps to the first row.
                If e.Tool.AccessibilityObject.Value = "" Then
                    UltraGrid1.ActiveRow = UltraGrid1.Rows(0)
                    Exit Sub
                End If

                ' The search starts below the active row, so repeated clicks step from match to
                ' match. For example, with row 3 active the search begins at row 4. The search
                ' does not wrap, so with no later match the active row stays unchanged.
                Dim iStart As Long
                If UltraGrid1.ActiveRow Is Nothing Then
                    iStart = 0
                Else
                    iStart = UltraGrid1.ActiveRow.Index + 1
                End If
                For i = iStart To UltraGrid1.Rows.Count - 1
                    ' The match is a substring search that ignores case, on the text of the
                    ' "Gewerk" or the "Gew.Bezeichnung" cell.
                    If ((UltraGrid1.Rows(i).Cells("Gewerk").Text.ToUpper.IndexOf(e.Tool.AccessibilityObject.Value.ToUpper) >= 0) Or (UltraGrid1.Rows(i).Cells("Gew.Bezeichnung").Text.ToUpper.IndexOf(e.Tool.AccessibilityObject.Value.ToUpper) >= 0)) Then
                        UltraGrid1.ActiveRow = UltraGrid1.Rows(i.ToString)
                        Exit Sub
                    End If
                Next i

            Case "Filter löschen"
                ' All column filters are cleared, including the "NullZeile" filter set by
                ' "Leerzeilen ausblenden". The three filter fields are reset, and the list is
                ' rebuilt.
                Call Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
                Me.FilterAngebote = 0
                Me.FilterVergeben = 0
                Me.FilterAbgerechnet = 0
                Call Gewerke_LST_GEWprojektnr_init(txtPROJEKTNR.Value)
                Call Gewerke_LST_GEWprojektnr_show(txtPROJEKTNR.Value)

            Case "Kennzahlenvergleich"
                Dim mGEWERKE As GBO.GEWERKE
                Dim pZahl As Long

                ' A comparison needs both a loaded project and an active row.
                If lGEWprojektnr = 0 Then
                    MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Kennzahlenvergleich")
                    Exit Sub
                End If
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If

                Dim CHILD As New FormWindow
                CHILD.FormBorderStyle = FormBorderStyle.Sizable

                mGEWERKE = New GBO.GEWERKE
                ' The +1 and -1 cancel out, so pZahl is the "Index" cell of the active row. For
                ' example, the active row at position 4 reads Rows(4).
                pZahl = UltraGrid1.ActiveRow.Index + 1
                pZahl = UltraGrid1.Rows(pZahl - 1).Cells("Index").Value

                ' A negative Index is rejected. An Index of 0 stands for a group header, whose
                ' group is read from the row below. A positive Index is looked up in
                ' mGEWERKEListe.
                Select Case pZahl
                    Case Is < 0
                        MsgBox("Nur Detailzeilen oder Gewerkgruppen können ausgewählt werden.", MsgBoxStyle.Critical, "Kennzahlenvergleich")
                        Exit Sub
                    Case Is = 0
                        If UltraGrid1.Rows(UltraGrid1.ActiveRow.Index + 1).Cells("Gew.Grp.").Value = "" Then
                            MsgBox("Nur Detailzeilen oder Gewerkgruppen können ausgewählt werden.", MsgBoxStyle.Critical, "Kennzahlenvergleich")
                            Exit Sub
                        End If

                        mGEWERKE.GEWprojektnr = lGEWprojektnr
                        mGEWERKE.GEWgewgruppe = UltraGrid1.Rows(UltraGrid1.ActiveRow.Index + 1).Cells("Gew.Grp.").Value
                        ' The trade number "*" marks a comparison over the whole group. It also
                        ' selects the window title below.
                        mGEWERKE.GEWgewerknr = "*"
                    Case Else
                        mGEWERKE = mGEWERKEListe.Get_GEWERKE(pZahl)
                        If mGEWERKE Is Nothing Then
                            Exit Sub
                        End If
                End Select

                Dim KVergleich As New Gewerke_Vergleich
                KVergleich.Gewerke_Vergleich_show(mGEWERKE)
                KVergleich.Dock = DockStyle.Fill
                CHILD.Controls.Add(KVergleich)
                CHILD.StartPosition = FormStartPosition.CenterScreen
                ' A single trade is titled "group.trade name". A whole group is titled with the
                ' group and its code description for the project's country.
                If mGEWERKE.GEWgewerknr <> "*" Then
                    CHILD.Text = "  Kennzahlenvergleich für " + mGEWERKE.GEWgewgruppe + "." + mGEWERKE.GEWgewerknr + " " + mGEWERKE.GEWbezeichnung
                Else
                    CHILD.Text = "  Kennzahlenvergleich für " + mGEWERKE.GEWgewgruppe + " " + GBO.A_BO.LadeCodebezeichnung("GEWGRUPPE", mGEWERKE.GEWgewgruppe, rPJ.PJland3)
                End If

                CHILD.ShowDialog()
                ' A GEWupdated value of 2 refreshes the view for this trade through a WVERTRAG
                ' argument with contract number 0. A value of 1 only asks the user to recalculate.
                ' The window is disposed in both cases.
                If KVergleich.GEWupdated = 2 Then
                    Dim wvertrag As New GBO.WVERTRAG
                    wvertrag.WVwvnr = 0
                    wvertrag.WVprojektnr = mGEWERKE.GEWprojektnr
                    wvertrag.WVbaulos = mGEWERKE.GEWbaulos
                    wvertrag.WVgewgruppe = mGEWERKE.GEWgewgruppe
                    wvertrag.WVgewerknr = mGEWERKE.GEWgewerknr
                    Call Update_GEWERKE_in_View(New WVERTRAG_Args(wvertrag))
                End If
                If KVergleich.GEWupdated = 1 Then
                    CHILD.Dispose()
                    MsgBox("Angaben zur Berechnung wurden geändert." & vbCrLf & "Für Aktualisierung der Werte bitte Neuberechnung durchführen.", , "Kostenübersicht")
                Else
                    CHILD.Dispose()
                End If

            Case "Aktualisieren"
                ' The Leave handler is reused with no sender or arguments, and TOPSUM is rebuilt
                ' for the project before the list is reloaded.
                Call txtPROJEKTNR_Leave(Nothing, Nothing)
                TOPSUM = New GBO.Einheiten_Summen(lGEWprojektnr, "", "0", "1", "", "Brutto", False)
                Call Gewerke_LST_GEWprojektnr_init(txtPROJEKTNR.Value)
                Call Gewerke_LST_GEWprojektnr_show(txtPROJEKTNR.Value)
            Case "Leerzeilen ausblenden"
                Dim mstateTool As StateButtonTool
                ' The tool is a state button. When checked, rows whose "NullZeile" is "JA" are
                ' hidden; Kostengruppe_summieren sets that value on sum rows. When unchecked, all
                ' conditions on that column are removed.
                mstateTool = CType(e.Tool, StateButtonTool)
                If mstateTool.Checked Then

                    Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("NullZeile").FilterConditions.Add(FilterComparisionOperator.NotEquals, "JA")
                Else

                    Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("NullZeile").FilterConditions.Clear()


                End If


            Case "Aktualisieren FIBU"
                ' The project's accounting setting selects the sync. "MELLATRA" and "BMD" each run
                ' their own routine, and any other value does nothing.
                If rPJ.PJvbkbmd = "MELLATRA" Then Call SynchMELLATRA()
                If rPJ.PJvbkbmd = "BMD" Then Call SynchBMD()

        End Select
        ' This exit keeps the normal path from running into the error handler.
        Exit Sub

Err_Toolbar_ToolClick:
        ' The message shows only the error number and text, and the click then ends.
        MsgBox(Err().Number & " " & Err().Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

#End Region


End Class
