' A user control lists the payments of one contract number in an Infragistics grid after checking
' the user's ZAHLUNG security level. The show method reloads mZAHLUNGListe and fills a reused
' DataTable from it in list order, so grid row ListIndex + 1 is the 1-based list position. Toolbar
' clicks, double clicks and the Enter and Delete keys open a detail form or delete a payment; both
' paths reload the list with the remembered contract number and raise the click event. Grid and
' toolbar layouts come from a per-user file, falling back to a config file, and are saved back
' when the user changes them.
Imports System.Globalization
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Partial Public Class Zahlung_LST_ZLGvertragsnr
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Raised after a detail form returns "ok" and after a delete, carrying ZAHLUNG_Args for the
    ''' affected payment.
    ''' </summary>
    Public Event Zahlung_LST_ZLGvertragsnr_Click As Zahlung_LST_ZLGvertragsnr_EventHandler

    ''' <summary>
    ''' Filled by the show method; its 1-based positions run parallel to the rows of dT.
    ''' </summary>
    Public mZAHLUNGListe As New GBO.ZAHLUNGListe

    ''' <summary>
    ''' Contract number from the last show call, reused for every reload after an edit or delete.
    ''' </summary>
    Dim lZLGvertragsnr As Long

    ''' <summary>
    ''' Security level from GetSecurity: "0" stops the list from loading, "1" titles the detail
    ''' window as display, and "2" is required for edit and delete.
    ''' </summary>
    Dim gSec As String

    ''' <summary>
    ''' Kept across calls: its columns are added once and its rows are cleared on each show.
    ''' </summary>
    Dim dT As New DataTable

#Region " Vom Form Designer generierter Code "

	Public Sub New()
		MyBase.New()

		'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
		InitializeComponent()

		'Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

	End Sub

#End Region

    Public Sub Zahlung_LST_ZLGvertragsnr_show(ByVal nAnfang As Long)

        Dim i As Integer


        lZLGvertragsnr = nAnfang

        ' Any runtime error jumps to L0 and is reported in a message box.
        On Error GoTo L0

        gSec = GBO.A_BO.GetSecurity(syKonstanten.gWinUser, "ZAHLUNG")

        ' Leaving here happens before dT is cleared, so the grid keeps whatever it showed before.
        If gSec = "0" Then

            Exit Sub

        End If

        dT.Clear()

        If dT.Columns.Count = 0 Then

            dT.Columns.Add("Art", GetType(System.String))
            dT.Columns.Add("Rechnungsnr.", GetType(System.Int64))
            dT.Columns.Add("Vertragsnr.", GetType(System.Int64))
            dT.Columns.Add("Datum", GetType(System.DateTime))
            ' Both amount columns hold formatted strings, so the grid treats them as text rather
            ' than numbers.
            dT.Columns.Add("Betrag", GetType(System.String))
            dT.Columns.Add("Betrag TH", GetType(System.String))
            dT.Columns.Add("Bemerkung", GetType(System.String))
            dT.Columns.Add("IBAN Kunde", GetType(System.String))
            dT.Columns.Add("Änderungsdatum", GetType(System.DateTime))
            dT.Columns.Add("Änderungs-Benutzer", GetType(System.String))
            dT.Columns.Add("Erstellungsdatum", GetType(System.DateTime))
            dT.Columns.Add("Erstellungs-Benutzer", GetType(System.String))

        End If


        syKonstanten.gSQLlimit = ""

        ' For nAnfang 4711 the filter reads "WHERE ZLGvertragsnr = 4711 AND ZLGvertragsnr <> 0
        ' ORDER BY ZLGdatum", giving the oldest payment first.
        syKonstanten.gSQLwhere = "WHERE ZLGvertragsnr = " & nAnfang & " AND ZLGvertragsnr <> 0 ORDER BY ZLGdatum"

        mZAHLUNGListe.Clear_ZAHLUNG()

        ' With contract number 0 the cleared list is never loaded, so an empty table is bound.
        If lZLGvertragsnr <> 0 Then

            mZAHLUNGListe.Load_ZAHLUNG_Liste(syKonstanten.gSQLlimit, syKonstanten.gSQLwhere)

        End If

        For i = 1 To mZAHLUNGListe.Count_ZAHLUNG

            ' This new instance is replaced at once by the list item.
            Dim m_ZAHLUNG As New GBO.ZAHLUNG

            m_ZAHLUNG = mZAHLUNGListe.Get_ZAHLUNG(i)

            Dim rowLST0 As DataRow


            rowLST0 = dT.NewRow

            rowLST0.Item("Art") = m_ZAHLUNG.ZLGart

            rowLST0.Item("Rechnungsnr.") = m_ZAHLUNG.ZLGarechnungsnr

            rowLST0.Item("Vertragsnr.") = m_ZAHLUNG.ZLGvertragsnr

            ' Dates on or before 1/1/1900 count as empty and leave the cell DBNull; the same rule
            ' applies to both audit dates below.
            If m_ZAHLUNG.ZLGdatum > #1/1/1900# Then

                rowLST0.Item("Datum") = m_ZAHLUNG.ZLGdatum

            End If

            rowLST0.Item("Bemerkung") = m_ZAHLUNG.ZLGtext

            ' Type "T" amounts go only into "Betrag TH" and all others only into "Betrag", so each
            ' row fills exactly one amount column; 1234.5 becomes "1,234.50" under an English
            ' culture.
            If m_ZAHLUNG.ZLGart <> "T" Then

                rowLST0.Item("Betrag") = Format(m_ZAHLUNG.ZLGbetrag, "#,###,##0.00")

            Else

                rowLST0.Item("Betrag TH") = Format(m_ZAHLUNG.ZLGbetrag, "#,###,##0.00")

            End If

            rowLST0.Item("IBAN Kunde") = m_ZAHLUNG._KTAibanDbt

            If m_ZAHLUNG.ZLGaeda > #1/1/1900# Then

                rowLST0.Item("Änderungsdatum") = m_ZAHLUNG.ZLGaeda

            End If

            rowLST0.Item("Änderungs-Benutzer") = m_ZAHLUNG.ZLGaeuser

            If m_ZAHLUNG.ZLGerda > #1/1/1900# Then

                rowLST0.Item("Erstellungsdatum") = m_ZAHLUNG.ZLGerda

            End If

            rowLST0.Item("Erstellungs-Benutzer") = m_ZAHLUNG.ZLGeruser

            dT.Rows.Add(rowLST0)

        Next

        UltraGrid1.DataSource = dT

        ' No row is preselected, so edit, delete and the keyboard handler all require the user to
        ' pick one first.
        UltraGrid1.ActiveRow = Nothing

        Exit Sub

L0:

        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ZAHLUNG_LST_show")

    End Sub

    Private Sub Toolbar_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick

        On Error GoTo L5

        Select Case e.Tool.Key

            Case "Ändern"

                ' Only level "2" may edit here; the delete path does its own check inside
                ' Delete_Record.
                If gSec = "2" Then

                    Update_Record("UPD")

                Else

                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ZAHLUNG")

                End If

            Case "Löschen"

                Delete_Record()

            Case "Spalten"

                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, Me.UltraGrid1)

            Case "Export"

                ' The dialog proposes Zahlungen.xlsx in the user's temp folder.
                SaveFileDialog1.InitialDirectory = gUserApplPath & "\temp"

                SaveFileDialog1.FileName = gUserApplPath & "\temp\Zahlungen.xlsx"

                If SaveFileDialog1.ShowDialog = DialogResult.OK Then

                    If SaveFileDialog1.FileName = vbNullString Then

                        Exit Sub

                    End If

                    ' A name typed without the extension gets it appended, so "Liste" becomes
                    ' "Liste.xlsx".
                    If Not SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then

                        SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"

                    End If

                    UltraGridExcelExporter1.Export(UltraGrid1, SaveFileDialog1.FileName, CType(2, Infragistics.Documents.Excel.WorkbookFormat))

                    ' The file is opened for viewing only if the export actually produced it.
                    If FileExists(SaveFileDialog1.FileName) Then

                        P_OpenFile(SaveFileDialog1.FileName, "VIEW")

                    End If

                End If

            Case "Toolbar anzeigen"

                Toolbar.Visible = True

                Toolbar.Toolbars("Toolbar").Visible = True

        End Select

        Exit Sub

L5:

        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

    End Sub

    Private Sub UltraGrid1_DoubleClickRow(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' A double click always opens the detail form in update mode; the security level is
        ' handled inside Update_Record.
        Update_Record("UPD")
    End Sub

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' A per-user layout file takes priority over the shared config default; if neither exists
        ' the grid keeps its built-in layout.
        Dim filename As String = gPath & "\config\" & Me.Name & ".layout"
        Dim Filename_user As String = gUserApplPath & "\" & Me.Name & ".layout"
        If FileExists(Filename_user) Then
            Me.UltraGrid1.DisplayLayout.LoadFromXml(Filename_user)
        Else
            If FileExists(filename) Then Me.UltraGrid1.DisplayLayout.LoadFromXml(filename)
        End If

        Dim filenameToolbar As String = gPath & "\config\" & Me.Name & ".toolbar"
        Dim Filename_Usertoolbar As String = gUserApplPath & "\" & Me.Name & ".toolbar"
        If FileExists(Filename_Usertoolbar) Then
            Toolbar.LoadFromXml(Filename_Usertoolbar)
        Else
            If FileExists(filenameToolbar) Then Toolbar.LoadFromXml(filenameToolbar)
        End If

        Toolbar.DockAreaAppearance = gAppHeader

        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr

        Me.UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

        Dim filterUIProvider As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider
        e.Layout.Override.FilterUIProvider = filterUIProvider
        e.Layout.Override.FilterUIType = CType(1, Infragistics.Win.UltraWinGrid.FilterUIType)
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

        With UltraGrid1.DisplayLayout.Bands(0)
            ' The IBAN column is forced to read-only and hidden only when it is not already
            ' NoEdit, so a loaded layout that already sets NoEdit keeps its own Hidden setting.
            If .Columns("IBAN Kunde").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then

                .Columns("IBAN Kunde").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns("IBAN Kunde").Hidden = True

            End If
        End With
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        ' Every column move writes the current layout to the user file, which InitializeLayout
        ' prefers next time.
        Dim Filename As String = gUserApplPath & "\" & Me.Name & ".layout"
        Me.UltraGrid1.DisplayLayout.SaveAsXml(Filename, 2324)
    End Sub

    Private Sub Toolbar_ToolbarModified(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim Filename_user As String = gUserApplPath & "\" & Me.Name & ".toolbar"
        ' Toolbar changes are saved to the per-user file read in InitializeLayout.
        Toolbar.SaveAsXml(Filename_user, True)
    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' The .NET format string is reused as the Excel cell format.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' The workbook is given the invariant culture instead of the user's culture.
        e.Workbook.Culture = CultureInfo.InvariantCulture
    End Sub

#Region "SUBS"

    ''' <summary>
    ''' Maps the active grid row to its list item, fetches that payment again by its payment number,
    ''' and shows it in a modal FormWindow hosting Zahlung_DTL; other modes skip the selection and
    ''' read with number 0.
    ''' </summary>
    Private Sub Update_Record(nModus As String)

        Dim m_ZAHLUNG As New GBO.ZAHLUNG
        Dim lzahlungsnr As Long


        If nModus = "UPD" Then

            If Me.UltraGrid1.ActiveRow Is Nothing Then

                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")

                Exit Sub

            End If

            ' ListIndex is 0-based while the list is 1-based: the third row has ListIndex 2 and
            ' maps to item 3.
            lzahlungsnr = Me.UltraGrid1.ActiveRow.ListIndex + 1

            m_ZAHLUNG = mZAHLUNGListe.Get_ZAHLUNG(lzahlungsnr)

            lzahlungsnr = m_ZAHLUNG.ZLGzahlungsnr

        End If

        m_ZAHLUNG = m_ZAHLUNG.Read_ZAHLUNG(lzahlungsnr)

        Dim ZAHLUNG_args As New ZAHLUNG_Args(m_ZAHLUNG)

        Dim myForm As New FormWindow

        Dim myControl As New Zahlung_DTL

        myControl.ZAHLUNG_DTL_show("", ZAHLUNG_args, m_ZAHLUNG.ZLGarechnungsnr, m_ZAHLUNG.ZLGart)

        myForm.Controls.Add(myControl)

        If nModus = "UPD" Then

            myForm.Text = "   Ändern"

        End If

        ' Later assignments overwrite the title, so an imported record created by "*Auto" shows
        ' the import title whatever the mode or security level.
        If gSec = "1" Then

            myForm.Text = "   Anzeige"

        End If

        If m_ZAHLUNG.ZLGeruser = "*Auto" Then

            myForm.Text = "   Anzeige (Kontoauszug importiert)"

        End If

        myForm.ShowDialog()

        myForm.Dispose()


        ' Only "ok" in the global gCmdRC reloads the grid and notifies listeners; any other value
        ' leaves everything unchanged.
        Select Case VELLENIA.syKonstanten.gCmdRC

            Case "ok"

                ' Reloading rebuilds both the list and the table, keeping row positions and list
                ' positions in step.
                Zahlung_LST_ZLGvertragsnr_show(lZLGvertragsnr)

                RaiseEvent Zahlung_LST_ZLGvertragsnr_Click(Me, ZAHLUNG_args)

            Case Else

        End Select

        Exit Sub

    End Sub


    ''' <summary>
    ''' Requires level "2" and a selected row, asks for confirmation, deletes the payment, reloads
    ''' the grid and then raises the click event.
    ''' </summary>
    Private Sub Delete_Record()

        If gSec <> "2" Then

            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ZAHLUNG")

            Exit Sub

        End If
        If UltraGrid1.ActiveRow Is Nothing Then

            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")

        Else

            Dim m_ZAHLUNG As New GBO.ZAHLUNG

            m_ZAHLUNG = mZAHLUNGListe.Get_ZAHLUNG(Me.UltraGrid1.ActiveRow.ListIndex + 1)

            rC = MsgBox("Zahlung löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")

            If rC = vbYes Then

                m_ZAHLUNG.Delete_ZAHLUNG(m_ZAHLUNG)

                ' For every payment type other than "T", the open amount of the linked invoice is
                ' recalculated after the delete.
                If m_ZAHLUNG.ZLGart <> "T" Then

                    GBO.A_BO.AR_BetragOffen(m_ZAHLUNG.ZLGarechnungsnr)

                End If

                Zahlung_LST_ZLGvertragsnr_show(lZLGvertragsnr)

                ' The event args carry payment number 0 for a delete, whereas an edit passes the
                ' record that was read again.
                m_ZAHLUNG.ZLGzahlungsnr = 0

                Dim ger_Args As New ZAHLUNG_Args(m_ZAHLUNG)

                RaiseEvent Zahlung_LST_ZLGvertragsnr_Click(Me, ger_Args)

            End If

        End If

    End Sub


#End Region

    Private Sub UltraGrid1_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraGrid1.KeyDown

        ' Delete and Enter do nothing while no row is active.
        If UltraGrid1.ActiveRow Is Nothing Then

            Exit Sub

        End If

        If e.KeyCode = Keys.Delete Then

            Delete_Record()

        End If

        If e.KeyCode = Keys.Enter Then

            Update_Record("UPD")

        End If

    End Sub

End Class
