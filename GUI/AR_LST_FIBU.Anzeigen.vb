' Shows a filtered list of records in UltraGrid1 and runs grid and toolbar actions on it.
' AR_LST_FIBU_show builds a WHERE clause from a project number and an optional user, and loads
' matching objects through mARListe. It copies each object into a row of the reused DataTable dT
' and binds dT to the grid. The project, the user and the security level it stores in
' lARKprojektnr, lUSER and gSec are read later by Toolbar_ToolClick. Toolbar actions, the user
' picker and Refresh all call AR_LST_FIBU_show again to reload.
Imports VELLENIA.syKonstanten
Imports VELLENIA.Systemfunktionen
Imports VELLENIA.syFunktionen
Imports GBO.PROJEKT
Imports GBO.ARListe
Imports GBO.AR
Imports GBO.A_BO
Imports GBO.Programmoptionen
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports System.Drawing
Imports Vintasoft.Imaging.Utils
Imports GBO.PARAMETER
Imports Vintasoft.Imaging.UI.VisualTools
Imports System.Security.Cryptography
Imports Infragistics
Imports VELLENIA
Imports GBO
Imports System.Data

Partial Public Class AR_LST_FIBU
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Project number 0 means every project, and an empty nUSER means no user filter. Column
    ''' filters are cleared only when mProjektnr differs from the requested project, so refreshing
    ''' the same project keeps the user's grid filters.
    ''' </summary>
    Public Sub AR_LST_FIBU_show(ByVal nProjektnr As Long, ByVal nUSER As String)
        Dim n As Integer

        lARKprojektnr = nProjektnr
        lUSER = nUSER
        If mProjektnr <> lARKprojektnr Then
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
        End If

        ' xLoaded is set before the security check, so it is True even when the method leaves
        ' early.
        xLoaded = True
        Try
            grpHeader.Appearance = syKonstanten.gAppHeader
            ' When gSec is "0", the method exits before dT is cleared, so the grid keeps whatever
            ' it showed before. The same gSec value gates the toolbar actions.
            gSec = A_BO.GetSecurity(gWinUser, "USRberar")
            If gSec = "0" Then Exit Sub

            Cursor = Cursors.WaitCursor

            ' dT is reused on every call. Its rows are cleared each time, but its columns are
            ' created only on the first call, when Columns.Count is 0.
            dT.Clear()

            If dT.Columns.Count = 0 Then
                dT.Columns.Add("AR", GetType(System.Drawing.Bitmap))
                dT.Columns.Add("ARdoc", GetType(System.Drawing.Bitmap))
                dT.Columns.Add("Docs", GetType(System.Drawing.Bitmap))
                dT.Columns.Add("Bereich", GetType(String))
                dT.Columns.Add("Projekt", GetType(Long))
                dT.Columns.Add("Projektcode", GetType(String))
                dT.Columns.Add("Belegart", GetType(String))
                dT.Columns.Add("Belegnummer", GetType(String))
                dT.Columns.Add("Rechnungsempfänger", GetType(String))
                dT.Columns.Add("Art", GetType(String))
                dT.Columns.Add("Datum", GetType(DateTime))
                dT.Columns.Add("Nettobetrag", GetType(Decimal))
                dT.Columns.Add("MwSt", GetType(Decimal))
                dT.Columns.Add("Bruttobetrag", GetType(Decimal))
                dT.Columns.Add("Netto#", GetType(String))
                dT.Columns.Add("Mwst#", GetType(String))
                dT.Columns.Add("Brutto#", GetType(String))
                dT.Columns.Add("Bemerkung", GetType(String))
                dT.Columns.Add("Benutzer", GetType(String))
                dT.Columns.Add("geändert am", GetType(DateTime))
                dT.Columns.Add("geändert von", GetType(String))
                dT.Columns.Add("Auswahl", GetType(Boolean))
                dT.Columns.Add("gesperrt", GetType(Boolean))
                ' Each row keeps the loaded object itself next to the displayed fields.
                dT.Columns.Add("ARobjekt", GetType(Object))
            End If

            ' With 0, "ARKprojektnr >= 0" selects every non-negative project number; otherwise
            ' only that number matches. Both branches keep only ARKbuchkz '0' and ARKstatus below
            ' '4', compared as text.
            If nProjektnr = 0 Then
                gSQLwhere = "WHERE ARKprojektnr >= " & nProjektnr & " AND ARKbuchkz = '0' and ARKstatus < '4'"
            Else
                gSQLwhere = "WHERE ARKprojektnr = " & nProjektnr & " AND ARKbuchkz = '0' and ARKstatus < '4'"
            End If

            ' lUSER equals nUSER at this point. Single quotes are doubled inside the literal, so a
            ' user ab'c becomes 'ab''c'.
            If Len(nUSER) > 0 Then
                gSQLwhere = gSQLwhere & " AND ARKuser = '" & Replace(lUSER, "'", "''") & "'"
            End If
            ' ORDER BY must come last, after every condition has been appended.
            gSQLwhere &= " ORDER BY ARKdatum"

            mARListe.Load_AR_Liste(syKonstanten.gSQLlimit, syKonstanten.gSQLwhere)

            ' Get_AR is read with indices 1 to Count_AR. A count of 0 skips the loop and binds an
            ' empty table.
            For n = 1 To mARListe.Count_AR
                Dim mARobj As New GBO.AR
                mARobj = mARListe.Get_AR(n)

                Dim nROW As System.Data.DataRow = dT.NewRow

                ' Each icon is set only when its field is non-zero; otherwise the cell stays
                ' empty.
                If mARobj.ARKgfnummer <> 0 Then nROW("AR") = gIconAR
                If mARobj.ARKstoreid2 <> 0 Then nROW("ARdoc") = gIconDocument
                If mARobj._Docs > 0 Then nROW("Docs") = gIconAtt

                ' A code not listed here leaves Belegart empty. For "X", an ARKvertragsart of "R"
                ' gives "Rechnung" and any other value gives "Gutschrift".
                Select Case mARobj.ARKrechart
                    Case "A" : nROW("Belegart") = "Anzahlung"
                    Case "V" : nROW("Belegart") = "Zahlungsanforderung"
                    Case "I" : nROW("Belegart") = "* Fehler * Belegart"
                    Case "N" : nROW("Belegart") = "Mehrpreisrechnung"
                    Case "G" : nROW("Belegart") = "Rechnung (GU)"
                    Case "X" : If mARobj.ARKvertragsart = "R" Then nROW("Belegart") = "Rechnung" Else nROW("Belegart") = "Gutschrift"
                    Case "GR" : nROW("Belegart") = "Gebührenrechnung"
                    Case "TR" : nROW("Belegart") = "Teilrechnung"
                    Case "SR" : nROW("Belegart") = "Schlussrechnung"
                End Select

                nROW("Belegnummer") = mARobj.ARKbelegnummer
                nROW("Bereich") = mARobj._PJbereich
                nROW("Projekt") = mARobj.ARKprojektnr
                nROW("Projektcode") = mARobj._PJkurzzeichen
                nROW("Rechnungsempfänger") = mARobj._ADsube & vbCrLf & mARobj._ADsube2
                ' Both branches look up ARKvertragsart, but "X" rows use the "Rechnungstyp" code
                ' list and all other rows use "VERTRAGSART".
                If mARobj.ARKrechart <> "X" Then
                    nROW("Art") = A_BO.LadeCodebezeichnung("VERTRAGSART", mARobj.ARKvertragsart, "A")
                Else
                    nROW("Art") = A_BO.LadeCodebezeichnung("Rechnungstyp", mARobj.ARKvertragsart, "A")
                End If
                ' Dates on or before 1/1/1900 leave the cell empty.
                If mARobj.ARKdatum > #1/1/1900# Then nROW("Datum") = Format(mARobj.ARKdatum, "d")
                nROW("Nettobetrag") = mARobj.ARKnetto
                nROW("MwSt") = mARobj.ARKmwst
                nROW("Bruttobetrag") = mARobj.ARKbrutto
                ' The same amounts are stored a second time in the text columns.
                nROW("Netto#") = mARobj.ARKnetto
                nROW("MwSt#") = mARobj.ARKmwst
                nROW("Brutto#") = mARobj.ARKbrutto
                nROW("Bemerkung") = mARobj.ARKlzr
                nROW("Benutzer") = mARobj.ARKuser
                nROW("geändert von") = mARobj.ARKaeuser
                If mARobj.ARKaeda > #1/1/1900# Then nROW("geändert am") = Format(mARobj.ARKaeda, "d")
                nROW("Auswahl") = False
                ' A row is gesperrt unless ARKgfnummer is above 0. Because the AR icon tests <> 0,
                ' a negative ARKgfnummer shows the icon and stays gesperrt.
                nROW("gesperrt") = True
                If mARobj.ARKgfnummer > 0 Then nROW("gesperrt") = False
                nROW("ARobjekt") = mARobj
                dT.Rows.Add(nROW)
            Next

            UltraGrid1.DataSource = dT
            ' No row is active after binding, so Senden_PDF and Senden_WORD need the user to pick
            ' a row first.
            UltraGrid1.ActiveRow = Nothing

            txtPROJEKTNR.Value = lARKprojektnr
            txtPJNAME.Text = GetF_PJname(txtPROJEKTNR.Value)

            ' The XML-Rechnung tool is hidden first. It becomes visible when PARSY8.x4 is "IT",
            ' or, for a single project, when that project's PJland is "IT".
            Toolbar.Tools("XML-Rechnung").SharedProps.Visible = False
            If PARSY8.x4 = "IT" Then
                Toolbar.Tools("XML-Rechnung").SharedProps.Visible = True
            End If

            ' For all projects, the Bereich field is shown and filled from the user's default only
            ' when empty. For one project, it is hidden and set to "0".
            If txtPROJEKTNR.Value = 0 Then
                txtPJNAME.Text = "(alle)"
                txtPROJEKTNR.Focus()
                txtBereich.Visible = True
                lblBereich.Visible = True
                If txtBereich.Text = "" Then txtBereich.Text = A_BO.gUSR.USRbereichStd
            Else
                Dim mPJ As New GBO.PROJEKT
                mPJ = mPJ.Read_PROJEKT(txtPROJEKTNR.Value)
                If mPJ.PJland = "IT" Then Toolbar.Tools("XML-Rechnung").SharedProps.Visible = True
                txtBereich.Visible = False
                lblBereich.Visible = False
                txtBereich.Text = "0"
            End If

            txtUSER.Value = lUSER
            ' txtUSER receives focus last, so it wins over the earlier txtPROJEKTNR.Focus in the
            ' all-projects case.
            txtUSER.Focus()

            Cursor = Cursors.Default

        Catch ex As Exception
            ' Any exception resets the cursor and shows the full exception text, leaving the grid
            ' partly filled.
            Cursor = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in AR_LST_FIBU_show")
        End Try
    End Sub
    Private Sub Toolbar_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        ' A runtime error in any branch jumps to ErrorHandler and shows Err.Number and
        ' Err.Description.
        On Error GoTo ErrorHandler

        Select Case e.Tool.Key
            Case "Spalten"
                Call ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True

            Case "Export"
                SaveFileDialog1.InitialDirectory = gUserApplPath & "\" & "temp"
                SaveFileDialog1.FileName = gUserApplPath & "\" & "temp" & "\" & "Ausgangsrechnungen.xlsx"

                ' If the dialog is cancelled, nothing is exported.
                If SaveFileDialog1.ShowDialog = DialogResult.OK Then
                    If SaveFileDialog1.FileName = Nothing Then Exit Sub
                    ' A missing .xlsx ending is appended. The comparison ignores case.
                    If Not SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then
                        SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
                    End If
                    ' The export writes the grid as displayed, including its current filters and
                    ' column layout.
                    UltraGridExcelExporter1.Export(UltraGrid1, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)

                    ' The file is opened for viewing only if the export actually created it.
                    If FileExists(SaveFileDialog1.FileName) Then P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                End If

            Case "Kontrolliert-OK"
                ' This action and the ones below require gSec "2". After a True result, the list
                ' reloads with the stored project and the current txtUSER value.
                If gSec <> "2" Then MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung AR") : Exit Sub
                Dim erg As Boolean
                erg = AR_Kontrolliert_ok()
                If erg = True Then
                    Call AR_LST_FIBU_show(lARKprojektnr, txtUSER.Value)
                End If
            Case "Weiterleiten"
                If gSec <> "2" Then MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung AR") : Exit Sub
                Dim erg As Boolean
                erg = AR_weiterleiten()
                If erg = True Then
                    Call AR_LST_FIBU_show(lARKprojektnr, txtUSER.Value)
                End If
            Case "Nicht übergeben"
                If gSec <> "2" Then MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung AR") : Exit Sub
                Dim erg As Boolean
                erg = AR_nichtuebergeben()
                If erg = True Then
                    Call AR_LST_FIBU_show(lARKprojektnr, txtUSER.Value)
                End If
            Case "XML-Rechnung"
                If gSec <> "2" Then MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung AR") : Exit Sub
                Dim erg As Boolean
                erg = AR_XML_Rechnung()
                If erg = True Then
                    Call AR_LST_FIBU_show(lARKprojektnr, txtUSER.Value)
                End If

            Case "Senden_Kunde"
                If gSec <> "2" Then MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung AR") : Exit Sub
                Call Send_Document_AR("Kunde")

            Case "Senden_Bank"
                If gSec <> "2" Then MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung AR") : Exit Sub
                Call Send_Document_AR("Bank")

            Case "Senden_PDF"
                ' Both send variants need an active row and pass "PDF" or "ORIG" to Send_Document.
                If UltraGrid1.ActiveRow Is Nothing Then MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar") : Exit Sub
                Send_Document("PDF")

            Case "Senden_WORD"
                If UltraGrid1.ActiveRow Is Nothing Then MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar") : Exit Sub
                Send_Document("ORIG")

            Case "Filter löschen"
                UltraGrid1.BeginUpdate()
                ' txtBereich is emptied while the filters are cleared and then restored.
                ' BeginUpdate and EndUpdate suspend grid painting during these steps.
                Dim STO As String = txtBereich.Text
                txtBereich.Text = ""
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
                txtBereich.Text = STO
                UltraGrid1.EndUpdate()

            Case "Aktualisieren"
                Call AR_LST_FIBU_show(lARKprojektnr, txtUSER.Value)

        End Select
        Exit Sub
ErrorHandler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub
    ''' <summary>
    ''' F4 opens the picker for whichever filter field has focus. The key is then passed to the
    ''' base implementation, so it is still processed normally.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F4 Then
            If txtUSER.Focused = True Then Call txtUSER_EditorButtonClick("", Nothing)
            If txtPROJEKTNR.Focused = True Then Call Txtprojektnr_EditorButtonClick("", Nothing)
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub txtUSER_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtUSER.EditorButtonClick
        ' The mouse position is stored in globals before the picker is created.
        gMousePosX = Control.MousePosition.X
        gMousePosY = Control.MousePosition.Y
        ' The picker's result is read right after construction. An empty result leaves the field
        ' and the list unchanged.
        Dim mSEL As New GUI.Benutzer_SEL_USRname_show("")
        If Len(mSEL.ErgUSRbenutzer) = 0 Then Exit Sub
        txtUSER.SelectAll()
        txtUSER.Text = mSEL.ErgUSRbenutzer

        ' The list is reloaded with the chosen user and the stored project.
        Call AR_LST_FIBU_show(lARKprojektnr, txtUSER.Text)
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim nFile As String

        ' The layout file is named after the control and stored under gUserApplPath. It is
        ' overwritten after every column move, with the property categories given by the numeric
        ' flag.
        nFile = gUserApplPath & "\" & Me.Name & ".layout"
        UltraGrid1.DisplayLayout.SaveAsXml(nFile, CType(2324, PropertyCategories))

    End Sub

End Class
