' Shows the incoming invoices for one project position and one contract in a grid, and lets the
' user create, change, move, delete, export and mail them, or start a business case from a
' template. Er_LST_ERwvnr_show stores the filter values in the l* fields, loads mERListe and
' copies each invoice into dT in list order. Every handler finds the selected invoice through
' ActiveRow.ListIndex + 1, which depends on dT and mERListe staying in the same order. After a
' successful create, change, move or delete the grid is reloaded with the stored filter, and
' ER_LST_GewerkUpdate is raised so the host can refresh the affected position. Layout and toolbar
' changes are saved per user and read back before the shared config files.
Imports GBO
Imports VELLENIA
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.ComponentModel
Imports System.Globalization

Public Class Er_LST_ERwvnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Raised after data changes with WVERTRAG_Args that name the affected project, lot, group and
    ''' position. When an invoice is moved, a second event names the target position.
    ''' </summary>
    Public Event ER_LST_GewerkUpdate As Er_LST_ERwvnr_EventHandler
    ''' <summary>
    ''' Holds the invoices of the last load. Its 1-based positions match the dT row order, so grid
    ''' rows map back to objects by ListIndex + 1.
    ''' </summary>
    Public mERListe As New GBO.ERListe

    ''' <summary>
    ''' Filter context from the last show call. Reloads, new records and the permission and position
    ''' checks in the toolbar all reuse it.
    ''' </summary>
    Private lERprojektnr As Long
    Private lERbaulos, lERgewgruppe, lERgewerknr As String
    Private lERwvnr As Long
    ''' <summary>
    ''' Access level for "ER" from GetSecurity. "0" stops loading, "2" is needed for new, change,
    ''' move and delete, and "1" shows the detail dialog titled as read-only.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Kept across calls so the columns are built only once, and each reload only clears the rows.
    ''' </summary>
    Private dT As New DataTable
    ''' <summary>
    ''' Set by a double-click on an icon cell so the row double-click that follows does not also
    ''' open the edit dialog.
    ''' </summary>
    Private DocumentClick As Boolean

    ''' <summary>
    ''' Loads and displays the invoices for the given project, lot, group, position and contract
    ''' number (nAnfang). Callers also use it to refresh after changes.
    ''' </summary>
    Public Sub Er_LST_ERwvnr_show(ByVal nProjektnr As Long, ByVal nBaulos As String, ByVal nGewgruppe As String,
                               ByVal nGewerknr As String, ByVal nAnfang As Long)

        lERprojektnr = nProjektnr
        lERbaulos = nBaulos
        lERgewgruppe = nGewgruppe
        lERgewerknr = nGewerknr
        lERwvnr = nAnfang

        Try
            ' Checked before anything is cleared, so a user with level "0" leaves the previous
            ' grid contents untouched.
            gSec = A_BO.GetSecurity(syKonstanten.gWinUser, "ER")

            If gSec = "0" Then Exit Sub

            dT.Clear()

            Me.Cursor = Cursors.WaitCursor

            ' Column types matter later: the two Bitmap columns are skipped in the Excel export,
            ' and the "bereinigt" columns are typed as String.
            If dT.Columns.Count = 0 Then
                dT.Columns.Add("ER", GetType(System.Drawing.Bitmap))
                dT.Columns.Add("ZF", GetType(System.Drawing.Bitmap))
                dT.Columns.Add("Werkvertrag", GetType(Long))
                dT.Columns.Add("Rechnung", GetType(Long))
                dT.Columns.Add("Unternehmer", GetType(String))
                dT.Columns.Add("Rechnungsart", GetType(String))
                dT.Columns.Add("Rechnungsnr.", GetType(String))
                dT.Columns.Add("int. Rechnungsnr.", GetType(String))
                dT.Columns.Add("Datum", GetType(Date))
                dT.Columns.Add("Eingangsdatum", GetType(Date))
                dT.Columns.Add("Buchungsmonat", GetType(String))
                dT.Columns.Add("WCD", GetType(String))
                dT.Columns.Add("Netto", GetType(Decimal))
                dT.Columns.Add("USt", GetType(Decimal))
                dT.Columns.Add("Brutto", GetType(Decimal))
                dT.Columns.Add("Skontotage-1", GetType(Long))
                dT.Columns.Add("Skonto%-1", GetType(Decimal))
                dT.Columns.Add("fällig", GetType(Date))
                dT.Columns.Add("Netto geprüft", GetType(Decimal))
                dT.Columns.Add("USt geprüft", GetType(Decimal))
                dT.Columns.Add("Brutto geprüft", GetType(Decimal))
                dT.Columns.Add("geprüft durch", GetType(String))
                dT.Columns.Add("geprüft am", GetType(Date))
                dT.Columns.Add("Wert Netto", GetType(Decimal))
                dT.Columns.Add("Wert Brutto", GetType(Decimal))
                dT.Columns.Add("Zahlungsbetrag", GetType(Decimal))
                dT.Columns.Add("Datum bezahlt", GetType(Date))
                dT.Columns.Add("überwiesen", GetType(Date))
                dT.Columns.Add("Bemerkungen", GetType(String))
                dT.Columns.Add("Weiterverrechnung", GetType(String))

                dT.Columns.Add("geändert am", GetType(Date))
                dT.Columns.Add("geändert von", GetType(String))
                dT.Columns.Add("Netto bereinigt", GetType(String))
                dT.Columns.Add("USt bereinigt", GetType(String))
                dT.Columns.Add("Brutto bereinigt", GetType(String))
                dT.Columns.Add("Netto geprüftbereinigt", GetType(String))
                dT.Columns.Add("USt geprüftbereinigt", GetType(String))
                dT.Columns.Add("Brutto geprüftbereinigt", GetType(String))
            End If

            ' The shared globals gSQLlimit and gSQLwhere are set just before Load_ER_Liste reads
            ' them. String values have their single quotes doubled, and the numeric values are
            ' concatenated as they are.
            syKonstanten.gSQLlimit = ""
            syKonstanten.gSQLwhere = "WHERE ERprojektnr = " & nProjektnr & " AND ERbaulos = '" & Replace(nBaulos, "'", "''") & "' AND ERgewgruppe = '" & Replace(nGewgruppe, "'", "''") & "' AND ERgewerknr = '" &
                Replace(nGewerknr, "'", "''") & "' AND ERwvnr = " & nAnfang & " ORDER BY ERwvnr, ERposnr"
            mERListe.Load_ER_Liste(syKonstanten.gSQLlimit, syKonstanten.gSQLwhere, False)

            ' Rows are added strictly in list order with none skipped, which keeps the ListIndex +
            ' 1 mapping used by every handler valid.
            For i As Integer = 1 To mERListe.Count_ER
                Dim pER As New GBO.ER
                pER = mERListe.Get_ER(i)

                Dim iRow As DataRow = dT.NewRow()

                ' The ELO icon overrides the document icon when both apply, but a double-click
                ' still opens the gfnummer2 document first.
                If pER.ERgfnummer2 <> 0 Then iRow("ER") = gIconER
                If pER._ELOid <> "" Then iRow("ER") = gIconERelo

                If pER.ERgfnummer <> 0 Then iRow("ZF") = gIconZF

                iRow("Werkvertrag") = pER.ERwvnr
                iRow("Rechnung") = pER.ERposnr
                iRow("Unternehmer") = pER._ADsube
                iRow("Rechnungsart") = GBO.A_BO.LadeCodebezeichnung("RECHNUNGSART", pER.ERrechnungsart, "A")

                ' An invoice linked to an outgoing invoice number (ERarknr) shows
                ' "Ausgangsrechnung" for type "GS" and "Gutschrift Kunde" for any other type,
                ' replacing the code text loaded just above.
                If pER.ERarknr <> 0 Then iRow("Rechnungsart") = IIf(pER.ERrechnungsart = "GS", "Ausgangsrechnung", "Gutschrift Kunde")

                iRow("Rechnungsnr.") = pER.ERerechnungsnr

                ' With the barcode setting on and no ELO, the number is shown as a barcode
                ' pattern, for example 1234567 becomes "123-4567" and 42 becomes "000-0042".
                ' Otherwise the raw number is stored.
                If gELO = False And PARKM8.x6 = "J" Then
                    If pER.ERprojektlfd > 0 Then iRow("int. Rechnungsnr.") = Format(pER.ERprojektlfd, "000-0000")
                Else
                    If pER.ERprojektlfd > 0 Then iRow("int. Rechnungsnr.") = pER.ERprojektlfd
                End If

                ' Dates not after 1/1/1900 count as unset and leave the cell empty. Buchungsmonat
                ' is a String column and gets the "yyyy.MM" text.
                If pER.ERdatum > #1/1/1900# Then iRow("Datum") = Format(pER.ERdatum, "d")
                If pER.EReindat > #1/1/1900# Then iRow("Eingangsdatum") = Format(pER.EReindat, "d")
                If pER.ERbuchmon > #1/1/1900# Then iRow("Buchungsmonat") = Format(pER.ERbuchmon, "yyyy.MM")
                iRow("WCD") = pER.ERwcode
                iRow("Netto") = pER.ERnetto
                ' ERnavs is added to tax and gross but not to net. For example, ERust 19 and
                ' ERnavs 5 give USt 24.
                iRow("USt") = pER.ERust + pER.ERnavs
                iRow("Brutto") = pER.ERbrutto + pER.ERnavs
                iRow("Skontotage-1") = pER.ERskontotage1
                iRow("Skonto%-1") = pER.ERskonto1
                If pER.ERfaellig > #1/1/1900# Then iRow("fällig") = Format(pER.ERfaellig, "d")
                iRow("Netto geprüft") = pER.ERnetto2
                iRow("USt geprüft") = pER.ERust2 + pER.ERnavs
                iRow("Brutto geprüft") = pER.ERbrutto2 + pER.ERnavs
                iRow("geprüft durch") = pER.ERgeprueft
                If pER.ERgeprueftam > #1/1/1900# Then iRow("geprüft am") = Format(pER.ERgeprueftam, "d")
                ' Value columns are left empty for invoice type "HR".
                If pER.ERrechnungsart <> "HR" Then
                    iRow("Wert Netto") = pER.ERnetto4
                    iRow("Wert Brutto") = pER.ERbrutto4
                End If
                ' The payment amount is shown only once a payment date is set, so unpaid invoices
                ' show no amount even if one is stored.
                If pER.ERdatbezahlt > #1/1/1900# Then iRow("Zahlungsbetrag") = pER.ERzahlbetrag
                If pER.ERdatbezahlt > #1/1/1900# Then iRow("Datum bezahlt") = Format(pER.ERdatbezahlt, "d")
                If pER.ERebDatum > #1/1/1900# Then iRow("überwiesen") = Format(pER.ERebDatum, "d")
                iRow("Weiterverrechnung") = pER.ERverrechnBem
                iRow("Bemerkungen") = pER.ERbemerkung
                If pER.ERaeda > #1/1/1900# Then iRow("geändert am") = Format(pER.ERaeda, "d")
                iRow("geändert von") = pER.ERaeuser
                If pER.ERrechnungsart <> "HR" Then
                    iRow("Netto bereinigt") = pER.ERnetto5
                    iRow("USt bereinigt") = pER.ERust5
                    iRow("Brutto bereinigt") = pER.ERbrutto5
                    iRow("Netto geprüftbereinigt") = pER.ERnetto7
                    iRow("USt geprüftbereinigt") = pER.ERust7
                    iRow("Brutto geprüftbereinigt") = pER.ERbrutto7
                    ' When ERnavs is positive, ERust4 is added to all four adjusted tax and gross
                    ' values.
                    If pER.ERnavs > 0 Then
                        iRow("USt bereinigt") = iRow("USt bereinigt") + pER.ERust4
                        iRow("Brutto bereinigt") = iRow("Brutto bereinigt") + pER.ERust4
                        iRow("USt geprüftbereinigt") = iRow("USt geprüftbereinigt") + pER.ERust4
                        iRow("Brutto geprüftbereinigt") = iRow("Brutto geprüftbereinigt") + pER.ERust4
                    End If
                End If
                dT.Rows.Add(iRow)
            Next

            UltraGrid1.DataSource = dT

            ' Clears the selection so no toolbar action runs on a row the user has not picked
            ' after the reload.
            UltraGrid1.ActiveRow = Nothing

            UltraGrid1.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True

            ' Quick entry is offered only when no contract number is given (lERwvnr = 0). Any
            ' failure here is ignored so the list still shows.
            Try
                Dim nTool As ButtonTool = Toolbar.Tools("Schnellerfassung")
                If lERwvnr <> 0 Then nTool.SharedProps.Visible = False
                If lERwvnr = 0 Then nTool.SharedProps.Visible = True

            Catch ex As Exception
            End Try

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in ER_LST_ERwvnr_show")
        End Try

    End Sub

    ''' <summary>
    ''' Dispatches toolbar clicks. Fixed keys are handled in the Select. Template buttons with keys
    ''' starting with "G:" match no case and are handled after it. Unhandled errors go to
    ''' Err_Toolbar.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick

        On Error GoTo Err_Toolbar
        Select Case e.Tool.Key
            Case "Neu"
                Dim pGewerk As New GBO.GEWERKE

                ' New invoices need a loaded position of type "2" that is not yet settled. The
                ' permission check comes after the position checks, so a missing position is
                ' reported first.
                pGewerk = pGewerk.Read_GEWERKE(lERprojektnr, lERbaulos, lERgewgruppe, lERgewerknr)

                If pGewerk Is Nothing Then
                    MsgBox("Kein Gewerk ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If

                If pGewerk.GEWart <> "2" Then
                    MsgBox("Kein Gewerk ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If

                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ER")

                    Exit Sub
                End If

                If pGewerk.GEWkzabgerechnet Then
                    MsgBox("Gewerk » " & pGewerk.GEWgewgruppe & "." & pGewerk.GEWgewerknr & " " & pGewerk.GEWbezeichnung & " « ist bereits abgerechnet", MsgBoxStyle.Critical, "Toolbar")
                    Exit Sub
                End If

                Update_Record("NEW")

            Case "Schnellerfassung"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ER")

                    Exit Sub
                End If
                ' Quick entry only needs group and position numbers to be non-empty. It does not
                ' read the position record.
                If lERgewgruppe = "" Or lERgewerknr = "" Then
                    MsgBox("Keine Gewerkposition ausgewählt", MsgBoxStyle.OkOnly, "Schnellerfassung")
                    Exit Sub
                End If

                Update_Record("NEW-S")

            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ER")

                    Exit Sub
                End If

                Update_Record("UPD")

            Case "Umbuchen"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If

                Dim pER As New GBO.ER
                ' Only invoices without a contract (ERwvnr = 0) can be moved or copied.
                pER = mERListe.Get_ER(UltraGrid1.ActiveRow.ListIndex + 1)

                If pER.ERwvnr <> 0 Then
                    MsgBox("Umbuchen/Kopieren ist nur für Eingangsrechnungen" & vbCrLf & "ohne Werkvertrag möglich.", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If

                Dim nForm As New ER_umbuchen_show(pER)

                ' The dialog reports its result through the global gCmdRC. The list is reloaded
                ' before the events so the host sees the current state.
                If VELLENIA.syKonstanten.gCmdRC = "ok" Then
                    Er_LST_ERwvnr_show(lERprojektnr, lERbaulos, lERgewgruppe, lERgewerknr, lERwvnr)

                    Dim nWvertrag As New GBO.WVERTRAG
                    ' WVwvnr 0 marks an update of the position itself rather than of one contract.
                    nWvertrag.WVwvnr = 0
                    nWvertrag.WVprojektnr = lERprojektnr
                    nWvertrag.WVbaulos = lERbaulos
                    nWvertrag.WVgewgruppe = lERgewgruppe
                    nWvertrag.WVgewerknr = lERgewerknr
                    Dim ee As New WVERTRAG_Args(nWvertrag)
                    RaiseEvent ER_LST_GewerkUpdate(Me, ee)

                    ' --- Für Kopieren
                    If lERprojektnr = nForm.sProjektnr Then
                        nWvertrag.WVprojektnr = nForm.sProjektnr
                        nWvertrag.WVbaulos = nForm.sBaulos
                        nWvertrag.WVgewgruppe = nForm.sGewgruppe
                        nWvertrag.WVgewerknr = nForm.sGewerknr
                        Dim ed As New WVERTRAG_Args(nWvertrag)
                        RaiseEvent ER_LST_GewerkUpdate(Me, ed)
                    End If
                End If

            Case "Löschen"

                Delete_record()

            Case "Spalten"
                ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

            Case "Toolbar anzeigen"                 '2018-12-07
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True

            Case "Export"
                ' Proposes a file in the user's temp folder, forces the .xlsx extension when it is
                ' missing, and opens the file only if the export actually created it.
                SaveFileDialog1.InitialDirectory = syKonstanten.gUserApplPath & "\temp"
                SaveFileDialog1.FileName = syKonstanten.gUserApplPath & "\temp\Eingangsrechnungen_zu_Werkvertrag.xlsx"
                If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    If SaveFileDialog1.FileName = vbNullString Then
                        Exit Sub
                    Else
                        If SaveFileDialog1.FileName.EndsWith(".xlsx", System.StringComparison.OrdinalIgnoreCase) = False Then
                            SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
                        End If

                        UltraGridExcelExporter1.Export(UltraGrid1, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
                        If FileExists(SaveFileDialog1.FileName) Then
                            P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                        End If
                    End If
                End If

            Case "Senden_PDF"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                ' "PDF" and "ORIG" are passed to GFdok2Mail to choose the attachment format.
                Send_Document("PDF")

            Case "Senden_WORD"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If

                Send_Document("ORIG")

            Case "Wiedervorlage"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If

                Dim pER As New GBO.ER
                pER = mERListe.Get_ER(UltraGrid1.ActiveRow.ListIndex + 1)

                ' A follow-up can only be created for an invoice that has a document business case
                ' (ERgfnummer2).
                If pER.ERgfnummer2 = 0 Then
                    MsgBox("Kein Rechnungsdokument zugeordnet.", MsgBoxStyle.Critical, "Wiedervorlage")
                    Exit Sub
                End If

                Dim sBez As String = pER._ADsube & " | Eingangsrechnung " & pER.ERerechnungsnr
                Dim nWVrgArgs As New WIEDERVORLAGE_Args(Nothing)
                Dim nForm As New FormWindow
                Dim nCtrl As New WIEDERVORLAGE_DTL
                nCtrl.WIEDERVORLAGE_DTL_show("", nWVrgArgs, "G", gWinUser, Today, sBez, "", pER.ERgfnummer2, 0, pER.ERprojektnr, "", pER.ERadnr, 0, Nothing)
                nForm.Controls.Add(nCtrl)
                nForm.Text = "   Wiedervorlage"
                nForm.ShowDialog()
                nForm.Dispose()

        End Select

        ' Template buttons built by InitLayout. "G:X" is the placeholder shown when no templates
        ' exist and does nothing.
        If e.Tool.Key.StartsWith("G:") Then
            If e.Tool.Key = "G:X" Then Exit Sub

            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Exit Sub
            End If

            Dim pER As New GBO.ER
            pER = mERListe.Get_ER(UltraGrid1.ActiveRow.ListIndex + 1)

            Dim nGfall As New GBO.GFALL
            ' The new business case gets its category, template number and caption from the Tag,
            ' AccessibleName and Caption set on the button by InitLayout.
            Dim newGFnr As Long = GBO.A_BO.GetNewRecordID("GF")
            nGfall.GFgfnummer = newGFnr
            nGfall.GFkategorie = e.Tool.SharedProps.Tag
            nGfall.GFgfvorlagenr = e.Tool.SharedProps.AccessibleName
            nGfall.GFbezeichnung = e.Tool.SharedProps.Caption
            nGfall.GFprojektnr = pER.ERprojektnr
            nGfall.GFwvertragsnr = pER.ERwvnr
            nGfall.GFerposnr = pER.ERposnr
            nGfall.GFsortierung = "0"
            nGfall.GFstatus = "PGM"
            nGfall.GFlink = "ER"
            nGfall.GFvbez = nGfall.GFbezeichnung

            ' The record is inserted before the dialog opens and read back so the dialog edits the
            ' stored version.
            nGfall.Insert_GFALL(nGfall)
            nGfall = nGfall.Read_GFALL(newGFnr)

            Dim nWvrgArgs As New GFALL_Args(nGfall)
            Dim nForm As New FormWindow

            Dim nCtrl As New GFALL_DTL
            nCtrl.GFALL_DTL_show("", nWvrgArgs, True)

            nForm.Controls.Add(nCtrl)
            nForm.Text = "   Neuanlage"
            nForm.ShowDialog()
            nForm.Dispose()

            ' If the dialog is left with "exit", the record inserted above is deleted again, so
            ' cancelling leaves nothing behind.
            If syKonstanten.gCmdRC = "exit" Then
                GBO.A_BO.Geschäftsfall_löschen(newGFnr, 0)
            End If

            ' Opens the document the dialog generated, if any.
            If nCtrl.GFdokument <> "" Then
                Me.Cursor = Cursors.WaitCursor
                P_OpenFile(nCtrl.GFdokument, "VIEW")
                Me.Cursor = Cursors.Default
            End If

        End If
        Exit Sub
Err_Toolbar:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

    End Sub

    ''' <summary>
    ''' Rebuilds the template buttons of the "GFALL" popup menu for the project stored by the last
    ''' show call. Old "G:" tools are removed first so repeated calls do not pile up.
    ''' </summary>
    Sub InitLayout()

        Try

            Dim GFALL_PopupMenuTool As PopupMenuTool = Toolbar.Tools("GFALL")
            Dim vBtn As ButtonTool
            Dim dta As New DataTable

            ' Iterates backwards so RemoveAt does not shift tools that have not been checked yet.
            For i As Integer = Toolbar.Tools.Count To 1 Step -1
                If Toolbar.Tools(i - 1).Key.StartsWith("G:") Then
                    Toolbar.Tools.RemoveAt(i - 1)
                End If
            Next

            GFALL_PopupMenuTool.Tools.Clear()

            dta = A_BO.LadeGeschäftsfälle_Kontextmenü("EE", lERprojektnr, "0")

            If dta.Rows.Count > 0 Then
                For iZ As Integer = 1 To dta.Rows.Count
                    ' Keys are "G:1", "G:2" and so on in row order. Their properties are read back
                    ' in Toolbar_ToolClick.
                    vBtn = New ButtonTool("G:" & iZ.ToString)
                    vBtn.SharedProps.Caption = dta.Rows(iZ - 1).Item("Bezeichnung")
                    vBtn.SharedProps.AccessibleName = dta.Rows(iZ - 1).Item("Vorlage")
                    vBtn.SharedProps.Tag = dta.Rows(iZ - 1).Item("Kategorie")

                    Dim fileNameAndPath As String = dta.Rows(iZ - 1).Item("Vorlagedokument").ToString()
                    ' The icon is chosen by the text after the last dot, for example "docx" for
                    ' "vorlage.docx". Without a dot, LastIndexOf returns -1 and the whole name is
                    ' used.
                    vBtn.SharedProps.AppearancesSmall.Appearance.Image = VELLENIA.syFunktionen.GetFileIcon(fileNameAndPath.Substring(fileNameAndPath.LastIndexOf(".") + 1))
                    Toolbar.Tools.Add(vBtn)
                    GFALL_PopupMenuTool.Tools.AddTool("G:" & iZ.ToString)
                Next

            Else

                vBtn = New ButtonTool("G:X")
                vBtn.SharedProps.Caption = "Keine Dokumentvorlagen definiert"
                Toolbar.Tools.Add(vBtn)
                GFALL_PopupMenuTool.Tools.AddTool("G:X")
            End If
        Catch ex As Exception
            MsgBox("Fehler beim Erstellen der Dokumentliste" & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.Critical, "Hinweis")
        End Try

    End Sub

    Private Sub UltraGrid1_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles UltraGrid1.DoubleClickCell

        ' A non-empty icon cell opens the linked document and sets DocumentClick so the row
        ' double-click does not open the edit dialog.
        If e.Cell.Column.Key = "ZF" Then
            If e.Cell.Text <> "" Then
                DocumentClick = True
                Dim pER As New GBO.ER
                pER = mERListe.Get_ER(UltraGrid1.ActiveRow.ListIndex + 1)
                A_BO.ShowGfallDocument(pER.ERgfnummer, pER.ERgfnrpos)
            End If
        End If

        If e.Cell.Column.Key = "ER" Then
            If e.Cell.Text <> "" Then
                DocumentClick = True

                Dim pER As New GBO.ER
                pER = mERListe.Get_ER(UltraGrid1.ActiveRow.ListIndex + 1)

                ' The document business case takes precedence, and the ELO document is opened only
                ' when there is none.
                If pER.ERgfnummer2 <> 0 Then
                    A_BO.ShowGfallDocument(pER.ERgfnummer2, pER.ERgfnrpos2)
                Else
                    If pER._ELOid <> "" Then
                        ELO.ShowELOdoc(pER._ELOid)
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Double-clicking a row opens the edit dialog unless the click was already used to open a
    ''' document.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        If DocumentClick = True Then
            DocumentClick = False
            Exit Sub
        End If

        Update_Record("UPD")
    End Sub

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' A per-user layout in the application folder takes precedence over the shared config
        ' layout. Both are named after the control.
        Dim gridLayoutFile As String = gPath & "\config\" & Me.Name & ".layout"
        Dim userLayoutFile As String = gUserApplPath & "\" & Me.Name & ".layout"

        If FileExists(userLayoutFile) = True Then
            UltraGrid1.DisplayLayout.LoadFromXml(userLayoutFile)
        Else
            If FileExists(gridLayoutFile) = True Then
                UltraGrid1.DisplayLayout.LoadFromXml(gridLayoutFile)
            End If
        End If

        Dim toolFile As String = gPath & "\config\" & Me.Name & ".toolbar"
        Dim userToolFile As String = gUserApplPath & "\" & Me.Name & ".toolbar"

        If FileExists(userToolFile) = True Then
            Toolbar.LoadFromXml(userToolFile)
        Else
            If FileExists(toolFile) = True Then
                Toolbar.LoadFromXml(toolFile)
            End If
        End If

        ' Defaults are applied only while the column is still editable. A saved layout that
        ' already marks it NoEdit keeps its own visibility and alignment.
        If UltraGrid1.DisplayLayout.Bands(0).Columns("Eingangsdatum").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("Eingangsdatum").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGrid1.DisplayLayout.Bands(0).Columns("Eingangsdatum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            UltraGrid1.DisplayLayout.Bands(0).Columns("Eingangsdatum").Hidden = True

        End If

        If UltraGrid1.DisplayLayout.Bands(0).Columns("Buchungsmonat").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("Buchungsmonat").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGrid1.DisplayLayout.Bands(0).Columns("Buchungsmonat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            UltraGrid1.DisplayLayout.Bands(0).Columns("Buchungsmonat").Hidden = True

        End If

        If UltraGrid1.DisplayLayout.Bands(0).Columns("int. Rechnungsnr.").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("int. Rechnungsnr.").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGrid1.DisplayLayout.Bands(0).Columns("int. Rechnungsnr.").Hidden = True

        End If
        ' Always cleared so the preformatted barcode text or raw number is shown without an extra
        ' grid format.
        UltraGrid1.DisplayLayout.Bands(0).Columns("int. Rechnungsnr.").Format = Nothing

        If UltraGrid1.DisplayLayout.Bands(0).Columns("überwiesen").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("überwiesen").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGrid1.DisplayLayout.Bands(0).Columns("überwiesen").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            UltraGrid1.DisplayLayout.Bands(0).Columns("überwiesen").Hidden = True
        End If

        ' With the barcode setting the internal number column is relabelled "Barcode", matching
        ' the formatting used while loading.
        If PARKM8.x6 = "J" Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("int. Rechnungsnr.").Header.Caption = "Barcode"
            UltraGrid1.DisplayLayout.Bands(0).Columns("int. Rechnungsnr.").ColumnChooserCaption = "Barcode"
            UltraGrid1.DisplayLayout.Bands(0).Columns("int. Rechnungsnr.").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        End If

        Toolbar.DockAreaAppearance = gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

    End Sub

    ''' <summary>
    ''' Saves bands, general settings, summaries and column filters to the per-user layout file that
    ''' InitializeLayout prefers.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged

        Dim userLayoutFile As String = gUserApplPath & "\" & Me.Name & ".layout"

        UltraGrid1.DisplayLayout.SaveAsXml(userLayoutFile, Infragistics.Win.UltraWinGrid.PropertyCategories.Bands Or Infragistics.Win.UltraWinGrid.PropertyCategories.General Or
                                           Infragistics.Win.UltraWinGrid.PropertyCategories.Summaries Or Infragistics.Win.UltraWinGrid.PropertyCategories.ColumnFilters)

    End Sub

    Private Sub Toolbar_ToolbarModified(sender As Object, e As ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified

        Dim userToolFile As String = gUserApplPath & "\" & Me.Name & ".toolbar"

        ' Stores the user's toolbar customisation in the per-user file read by InitializeLayout.
        Toolbar.SaveAsXml(userToolFile, True)

    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn

        ' Copies each column's .NET format string to Excel so dates and decimals keep their grid
        ' formatting.
        e.ExcelFormatStr = e.FrameworkFormatStr

    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted

        ' Uses the invariant culture for the workbook so the copied format strings are read the
        ' same way on every machine.
        e.Workbook.Culture = CultureInfo.InvariantCulture

    End Sub

    Private Sub UltraGridExcelExporter1_CellExporting(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportingEventArgs) Handles UltraGridExcelExporter1.CellExporting
        ' Skips the ER and ZF icon columns, which hold bitmaps and have no cell value to export.
        If e.GridColumn.DataType.Name = "Bitmap" Then
            e.Cancel = True
        End If
    End Sub

    Private Sub UltraGridExcelExporter1_CellExported(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported

        ' Boolean texts become spreadsheet marks: "False" turns into an empty cell and "True" into
        ' "x". The second check reads the updated value, so the two rules do not interfere.
        If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value IsNot Nothing Then
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "False" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = ""
            End If

            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "True" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "x"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the invoice detail dialog. "UPD" edits the selected invoice, "NEW" creates one for
    ''' lERwvnr, and "NEW-S" opens quick entry. After "ok" the list is reloaded and the host is
    ''' notified.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        Dim pER As New GBO.ER
        Dim pWvertrag As New GBO.WVERTRAG

        Dim pWvnr As Long
        Dim pRechnungsnr As Long

        If nModus = "UPD" Then

            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If

            Dim nNr As Long = UltraGrid1.ActiveRow.ListIndex + 1
            pER = mERListe.Get_ER(nNr)
            pWvnr = pER.ERwvnr
            pRechnungsnr = pER.ERposnr
            ' Reads the invoice again by contract and invoice number so the dialog works on stored
            ' data rather than the list copy.
            pER = pER.Read_ER(pWvnr, pRechnungsnr)

            If pER Is Nothing Then
                MsgBox("Rechnung nicht gefunden", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
        Else
            pWvnr = lERwvnr
            ' New records use invoice number 0, and Read_ER is given the current contract number
            ' with that 0.
            pRechnungsnr = 0

            If pWvnr > 0 Then
                pWvertrag = pWvertrag.Read_WVERTRAG(pWvnr)

                ' A contract with status "*" is settled, and no new invoices can be added to it.
                If pWvertrag.WVstatus = "*" Then
                    MsgBox("Werkvertrag » " & pWvertrag.WVwvnr & " « ist bereits abgerechnet" & vbCrLf & vbCrLf & "Neuanlage nicht möglich", MsgBoxStyle.Critical, "Update_Record")
                    Exit Sub
                End If
            End If
            pER = pER.Read_ER(pWvnr, pRechnungsnr)

        End If

        Dim iArgs As New ER_Args(pER)
        Dim nForm As New FormWindow
        Dim nControl As New Er_DTL

        If nModus <> "NEW-S" Then
            nControl.ER_DTL_show("", iArgs, lERprojektnr, lERwvnr, lERbaulos, lERgewgruppe, lERgewerknr, Nothing)
        Else
            nControl.ER_DTL_show_SE("", iArgs, lERprojektnr, lERbaulos, lERgewgruppe, lERgewerknr)
        End If

        nForm.Controls.Add(nControl)
        ' Later assignments win. For example, a "UPD" of an invoice with ERbuchkz "2" and ERarknr
        ' 5 ends with the title "Anzeige (mit Sofortrechnung verknüpft)".
        If nModus = "NEW-S" Then nForm.Text = "   Schnellerfassung"
        If nModus = "NEW" Then nForm.Text = "   Neuanlage"
        If nModus = "UPD" Then nForm.Text = "   Ändern"
        If gSec = "1" Then nForm.Text = "   Anzeige"
        If nModus = "UPD" Then
            If pER.ERbuchkz = "2" Then nForm.Text = "   Anzeige (Rechnung bereits gebucht)"
            If pER.ERarknr > 0 Then nForm.Text = "   Anzeige (mit Sofortrechnung verknüpft)"
        End If
        nForm.ShowDialog()
        nForm.Dispose()

        If VELLENIA.syKonstanten.gCmdRC = "ok" Then
            Er_LST_ERwvnr_show(lERprojektnr, lERbaulos, lERgewgruppe, lERgewerknr, lERwvnr)

            ' The event carries the contract and position returned by the dialog, which can differ
            ' from this list's filter.
            Dim piWv As New GBO.WVERTRAG
            piWv.WVwvnr = nControl.retWvnr
            piWv.WVprojektnr = nControl.retProjektnr
            piWv.WVbaulos = nControl.retBaulos
            piWv.WVgewgruppe = nControl.retGewgruppe
            piWv.WVgewerknr = nControl.retGewerknr
            Dim e As New WVERTRAG_Args(piWv)
            RaiseEvent ER_LST_GewerkUpdate(Me, e)
        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected invoice after checking, in order: permission, selection, that the
    ''' position exists and is not settled, that the invoice is not booked, that its contract is not
    ''' settled, and that it is not linked to an outgoing invoice.
    ''' </summary>
    Private Sub Delete_record()
        Dim pER As New GBO.ER
        Dim pWvertrag As New GBO.WVERTRAG

        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ER")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        Dim pGewerk As New GBO.GEWERKE

        pGewerk = pGewerk.Read_GEWERKE(lERprojektnr, lERbaulos, lERgewgruppe, lERgewerknr)

        If pGewerk Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        If pGewerk.GEWkzabgerechnet Then
            MsgBox("Gewerk » " & pGewerk.GEWgewgruppe & "." & pGewerk.GEWgewerknr & " " & pGewerk.GEWbezeichnung &
                   " « ist bereits abgerechnet", MsgBoxStyle.Critical, "Toolbar")
            Exit Sub
        End If

        ' Uses the list copy without reading it again, so the checks below see the state from the
        ' last load.
        pER = mERListe.Get_ER(UltraGrid1.ActiveRow.ListIndex + 1)

        If pER.ERbuchkz = "2" Then
            MsgBox("Rechnung ist bereits gebucht", MsgBoxStyle.Critical, "Delete_Record")
            Exit Sub
        End If

        If pER.ERwvnr > 0 Then
            pWvertrag = pWvertrag.Read_WVERTRAG(pER.ERwvnr)

            If pWvertrag.WVstatus = "*" Then
                MsgBox("Werkvertrag » " & pWvertrag.WVwvnr & " « ist bereits abgerechnet" & vbCrLf & vbCrLf & "Löschen nicht möglich", MsgBoxStyle.OkOnly, "Delete_Record")
                Exit Sub
            End If
        End If

        If pER.ERarknr > 0 Then
            MsgBox("Mit Sofortrechnung verknüpfte Rechnung" & vbCrLf & "kann nicht bearbeitet werden.", MsgBoxStyle.Critical, "Delete_Record")
            Exit Sub
        End If

        ' rC is not declared in this method.
        rC = MsgBox("Rechnung » " & pER.ERwvnr & "/" & pER.ERposnr & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")

        If rC = vbYes Then
            pER.Delete_ER(pER)

            ' Reloads with the deleted invoice's own project fields but the list's contract
            ' number, then notifies the host about that invoice's contract and position.
            Er_LST_ERwvnr_show(pER.ERprojektnr, pER.ERbaulos, pER.ERgewgruppe, pER.ERgewerknr, lERwvnr)

            Dim piWv As New GBO.WVERTRAG
            piWv.WVwvnr = pER.ERwvnr
            piWv.WVprojektnr = pER.ERprojektnr
            piWv.WVbaulos = pER.ERbaulos
            piWv.WVgewgruppe = pER.ERgewgruppe
            piWv.WVgewerknr = pER.ERgewerknr
            Dim e As New WVERTRAG_Args(piWv)
            RaiseEvent ER_LST_GewerkUpdate(Me, e)
        End If

    End Sub

    ''' <summary>
    ''' Delete and Enter act on the active row like the toolbar's delete and change. Nothing happens
    ''' when no row is active.
    ''' </summary>
    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        If UltraGrid1.ActiveRow Is Nothing Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Delete Then
            Delete_record()
        End If

        If e.KeyCode = Keys.Enter Then
            Update_Record("UPD")
        End If

    End Sub

    ''' <summary>
    ''' Mails the documents of the selected invoice. nFormat ("PDF" or "ORIG") selects how
    ''' GFdok2Mail provides them, and the method exits when CHeckOutlook fails.
    ''' </summary>
    Private Sub Send_Document(ByVal nFormat As String)
        Dim pFallpos As New GBO.GFALL
        Dim FilesToAttach As New ArrayList
        Dim AddInfo As New ArrayList

        If CHeckOutlook(False) = False Then Exit Sub

        Dim pER As New GBO.ER
        pER = mERListe.Get_ER(UltraGrid1.ActiveRow.ListIndex + 1)

        ' Each non-zero store id adds its document, and the returned list replaces AddInfo so both
        ' documents accumulate.
        If pER.ERstoreid <> 0 Then AddInfo = A_BO.GFdok2Mail(pER.ERstoreid, nFormat, AddInfo, True, "")
        If pER.ERstoreid2 <> 0 Then AddInfo = A_BO.GFdok2Mail(pER.ERstoreid2, nFormat, AddInfo, True, "")


        If AddInfo.Count = 0 Then
            MsgBox("Keine Dokumente für Versand vorhanden", MsgBoxStyle.Information, "Eingangsrechnung senden")
        Else

            Dim nForm As New FormWindow
            Dim nControl As New eMailversand
            nForm.BringToFront()
            ' FilesToAttach is passed empty, so the attachments come from AddInfo only. The
            ' subject is built from the contractor name.
            nControl.eMailversand_show(Me, "MAILWL", pER.ERprojektnr, FilesToAttach, Nothing, AddInfo, "Rechnung " & pER._ADsube,
                                       "MG:0", "", Nothing, 0, "", Nothing)
            nForm.Controls.Add(nControl)
            nForm.Text = "   Mailversand"
            nForm.BringToFront()
            nForm.ShowDialog()
            nForm.Dispose()
        End If
    End Sub

End Class
