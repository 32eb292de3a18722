' Lists the monthly charge records of one contract number in a grid and lets the user record
' payments, set or lift a dunning block, edit the outgoing receipt and remark fields, and delete
' entries. Mvertrag_VS_LST_MVVvertragsnr_show loads the records into mMVVliste through the shared
' SQL globals and copies each one into the DataTable bound to UltraGrid1. Each row action maps the
' grid's active row back to the list with ListIndex + 1. Actions that change data require access
' level "2". Dialog-based actions reload the list when the global gCmdRC reads "ok", and grid and
' toolbar layouts are read from XML files and written back when the user changes them.
Imports GBO.A_BO

Public Class Mvertrag_VS_LST_MVVvertragsnr
    Inherits System.Windows.Forms.UserControl
    Public Event Mvertrag_VS_LST_MVVvertragsnr_Click As Mvertrag_VS_LST_MVVvertragsnr_EventHandler
    ''' <summary>
    ''' One-based list of the loaded records, filled in the same order as the rows of dT, so a row's
    ''' ListIndex + 1 selects its record.
    ''' </summary>
    Public mMVVliste As New GBO.MVERTRAG_VSListe
    ''' <summary>
    ''' Contract number currently shown. It stays 0 when access is denied, which makes
    ''' Toolbar_ToolClick skip every contract-specific action.
    ''' </summary>
    Dim lMVVvertragsnr As Long
    ''' <summary>
    ''' Access level for the current Windows user. "0" stops loading, and "2" is required by the
    ''' book, block and delete actions.
    ''' </summary>
    Dim gSec As String
    ''' <summary>
    ''' Kept between calls so the columns are created only once; later reloads only clear its rows.
    ''' </summary>
    Dim dT As New DataTable
    Private BezahltAmTool As Infragistics.Win.UltraWinToolbars.MaskedEditTool

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Reloads the grid for contract nAnfang. The number is reset to 0 first, so a denied or failed
    ''' call leaves the toolbar actions inactive. Any runtime error jumps to L0 and is reported in a
    ''' message box.
    ''' </summary>
    Public Sub Mvertrag_VS_LST_MVVvertragsnr_show(ByVal nAnfang As Long)
        lMVVvertragsnr = 0
        On Error GoTo L0
        gSec = GetSecurity(VELLENIA.syKonstanten.gWinUser, "USRbermietverwaltung")
        If gSec = "0" Then Exit Sub
        lMVVvertragsnr = nAnfang
        ' Removes the rows but keeps the columns, so the column check below succeeds on the first
        ' call only.
        dT.Clear()
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Mietvertrag", GetType(Long))
            dT.Columns.Add("Position", GetType(Long))
            dT.Columns.Add("Datum", GetType(Date))
            dT.Columns.Add("Netto1", GetType(Decimal))
            dT.Columns.Add("MwSt1", GetType(Decimal))
            dT.Columns.Add("Gesamt", GetType(Decimal))
            dT.Columns.Add("bezahlt", GetType(Decimal))
            dT.Columns.Add("Eingang am", GetType(Date))
            dT.Columns.Add("offen", GetType(Decimal))
            dT.Columns.Add("Mahnung", GetType(String))
            dT.Columns.Add("Honorar Netto", GetType(Decimal))
            dT.Columns.Add("Honorar Mwst", GetType(Decimal))
            dT.Columns.Add("Beleg Ausgang", GetType(String))
            dT.Columns.Add("an Vermieter", GetType(Decimal))
            dT.Columns.Add("Bemerkung", GetType(String))
        End If

        ' The limit and filter are passed through shared globals, so other code reading them
        ' afterwards sees this contract's filter.
        VELLENIA.syKonstanten.gSQLlimit = ""
        VELLENIA.syKonstanten.gSQLwhere = "WHERE MVVvertragsnr = " & nAnfang & " ORDER BY MVVmonat"
        mMVVliste.Clear()
        ' A non-zero contract number counts as True, so contract 0 clears the list without
        ' querying.
        If lMVVvertragsnr Then
            mMVVliste.Load_MVERTRAG_VS_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)
        End If

        Dim i As Integer
        ' The New instance is replaced by each record fetched in the loop.
        Dim myVSobj As New GBO.MVERTRAG_VS
        For i = 1 To mMVVliste.Count_MVERTRAG_VS
            myVSobj = mMVVliste.Get_MVERTRAG_VS(i)
            Dim nRow As DataRow
            nRow = dT.NewRow()
            nRow("Mietvertrag") = myVSobj.MVVvertragsnr
            ' Placeholder dates at or before 1900-01-01 leave the cell empty instead of showing an
            ' old date.
            If myVSobj.MVVmonat > #1/1/1900# Then
                nRow("Datum") = myVSobj.MVVmonat
            End If
            ' Both net parts are summed into one column, for example 100 + 50 = 150.
            nRow("Netto1") = myVSobj.MVVnetto1 + myVSobj.MVVnetto2
            ' Tax is gross minus net for each part, for example (120 - 100) + (60 - 50) = 30.
            nRow("MwSt1") = myVSobj.MVVbrutto1 - myVSobj.MVVnetto1 + myVSobj.MVVbrutto2 - myVSobj.MVVnetto2
            nRow("Gesamt") = myVSobj.MVVbruttoG
            ' A zero paid amount leaves the cell empty rather than showing 0.
            If myVSobj.MVVbezahlt Then
                nRow("bezahlt") = myVSobj.MVVbezahlt
            End If
            ' Payment-receipt dates use a different threshold, 1990-01-01, below which the cell
            ' stays empty.
            If myVSobj._MVZdatum > #1/1/1990# Then
                nRow("Eingang am") = myVSobj._MVZdatum
            End If
            ' The condition is True for any non-zero difference, so fully paid entries leave
            ' "offen" empty, while overpayments show a negative value.
            If myVSobj.MVVbruttoG - myVSobj.MVVbezahlt Then
                nRow("offen") = myVSobj.MVVbruttoG - myVSobj.MVVbezahlt
            End If
            ' Positive dunning levels are shown as their number and -1 as "N". Zero leaves the
            ' cell empty, matching the toggle in the "Mahnsperre" action.
            If myVSobj.MVVmahnkz > 0 Then
                nRow("Mahnung") = myVSobj.MVVmahnkz
            End If
            If myVSobj.MVVmahnkz = -1 Then
                nRow("Mahnung") = "N"
            End If
            nRow("Honorar Netto") = myVSobj.MVVhonorar
            nRow("Honorar Mwst") = myVSobj.MVVhonorarMwst
            nRow("Beleg Ausgang") = myVSobj.MVVbelegaus
            ' Amount passed on after fees, for example 180 - 20 - 4 = 156.
            nRow("an Vermieter") = myVSobj.MVVbruttoG - myVSobj.MVVhonorar - myVSobj.MVVhonorarMwst
            nRow("Bemerkung") = myVSobj.MVVbemerkung
            dT.Rows.Add(nRow)
        Next
        UltraGrid1.DataSource = dT
        ' Clearing the active row means row actions report "Kein Datensatz ausgewählt" until the
        ' user picks a row.
        UltraGrid1.ActiveRow = Nothing
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False

        ' The "BezahltAm" date tool defaults to the current time only when it has no value, so a
        ' date the user entered survives reloads.
        BezahltAmTool = Toolbar.Tools("BezahltAm")
        If BezahltAmTool.Value Is Nothing Then
            BezahltAmTool.Value = Now()
        End If

        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in MVERTRAG_VS_LST_show")

    End Sub

    ''' <summary>
    ''' Handles every toolbar button. The first Select handles view-only buttons that work without a
    ''' loaded contract. The second Select runs only when a contract is loaded. Exceptions are shown
    ''' in a message box rather than propagated.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        Try
            Select Case (e.Tool.Key)
                Case "Spalten"
                    VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(ParentForm, UltraGrid1)
                Case "Toolbar anzeigen"
                    Toolbar.Visible = True
                    Toolbar.Toolbars.Item("Toolbar").Visible = True
                Case "Filter löschen"
                    UltraGrid1.BeginUpdate()
                    ' BeginUpdate/EndUpdate wrap the filter reset so the grid repaints once.
                    UltraGrid1.DisplayLayout.Bands.Item(0).ColumnFilters.ClearAllFilters()
                    UltraGrid1.EndUpdate()
            End Select

            If lMVVvertragsnr = 0 Then Exit Sub

            Select Case (e.Tool.Key)
                Case "Neu"
                    Dim oVVV As New GBO.MVERTRAG
                    ' Reads the contract master record to supply the arguments for the generation
                    ' dialog.
                    oVVV = oVVV.Read_MVERTRAG(lMVVvertragsnr)
                    Dim fw As New FormWindow()
                    Dim myForm As New MVERTRAG_VS_Gen
                    myForm.MVERTRAG_VS_Gen_show(oVVV.MVKvertragsnr, oVVV._ADsube)
                    fw.Controls.Add(myForm)
                    fw.Text = " Einzelvertrag "
                    fw.ShowDialog()
                    fw.Dispose()
                    ' Reloads only when the global return code reads "ok" after the dialog closes.
                    If VELLENIA.syKonstanten.gCmdRC = "ok" Then
                        Call Mvertrag_VS_LST_MVVvertragsnr_show(lMVVvertragsnr)
                    End If


                Case "Löschen"
                    Call Delete_record()

                Case "Zahlungseingang"
                    Call Zahlungseingang()

                Case "BezahltAm"
                    ' Booking a payment requires access level "2".
                    If gSec <> "2" Then
                        MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung Mietvertrag")
                        Exit Sub
                    End If
                    If UltraGrid1.ActiveRow Is Nothing Then
                        MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler In ToolBar")
                    Else
                        Dim VSobj As New GBO.MVERTRAG_VS
                        ' ListIndex is zero-based and the list is one-based, hence the + 1.
                        VSobj = mMVVliste.Get_MVERTRAG_VS(UltraGrid1.ActiveRow.ListIndex + 1)
                        Dim ZAobj As New GBO.MVERTRAG_ZA
                        ZAobj.MVZvertragsnr = VSobj.MVVvertragsnr
                        ZAobj.MVZmonat = VSobj.MVVmonat
                        ZAobj.MVZposnr = GBO.A_BO.GetNewRecordID("MVZ")
                        ' The masked editor returns "__.__.____" when empty, and in that case the
                        ' current time is used as the payment date.
                        ZAobj.MVZdatum = IIf(BezahltAmTool.CurrentEditText <> "__.__.____", BezahltAmTool.CurrentEditText, Now)
                        ZAobj.MVZbeleg = "*"
                        ' Books the whole open amount. For example, gross 500 with 200 paid books
                        ' 300. A zero or negative result books nothing.
                        ZAobj.MVZbetrag = VSobj.MVVbruttoG - VSobj.MVVbezahlt
                        ZAobj.MVZbemerkungen = ""
                        If ZAobj.MVZbetrag > 0 Then
                            ZAobj.Insert_MVERTRAG_ZA(ZAobj)
                            ' The displayed row, the cached list record and the database are all
                            ' set to fully paid, so the grid stays consistent without a reload.
                            dT.Rows(UltraGrid1.ActiveRow.ListIndex)("bezahlt") = VSobj.MVVbruttoG
                            dT.Rows(UltraGrid1.ActiveRow.ListIndex)("offen") = 0
                            mMVVliste.Get_MVERTRAG_VS(UltraGrid1.ActiveRow.ListIndex + 1).MVVbezahlt = VSobj.MVVbruttoG
                            ' Undoes the Wheat highlight that UltraGrid1_InitializeRow gives to
                            ' rows with an open amount.
                            UltraGrid1.ActiveRow.Appearance.BackColor = Color.FromKnownColor(KnownColor.White)
                            VSobj.MVVbezahlt = VSobj.MVVbruttoG
                            VSobj.Update_MVERTRAG_VS_bezahlt(VSobj)
                        End If
                    End If

                Case "Mahnsperre"
                    If gSec <> "2" Then
                        MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung Mietvertrag")
                        Exit Sub
                    End If
                    If UltraGrid1.ActiveRow Is Nothing Then
                        MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler In ToolBar")
                    Else
                        Dim VSobj As New GBO.MVERTRAG_VS
                        VSobj = mMVVliste.Get_MVERTRAG_VS(UltraGrid1.ActiveRow.ListIndex + 1)
                        ' Toggles the block. A negative code is cleared to 0 with an empty cell,
                        ' and any other code becomes -1 shown as "N".
                        If VSobj.MVVmahnkz < 0 Then
                            VSobj.MVVmahnkz = 0
                            dT.Rows.Item(UltraGrid1.ActiveRow.ListIndex)("Mahnung") = ""
                        Else
                            VSobj.MVVmahnkz = -1
                            dT.Rows.Item(UltraGrid1.ActiveRow.ListIndex)("Mahnung") = "N"
                        End If
                        VSobj.Update_MVERTRAG_VS_mahnkz(VSobj)
                    End If

            End Select


        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Double-clicking a row opens the payment dialog, the same as the toolbar button and the Enter
    ''' key.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Call Zahlungseingang()

    End Sub

    ''' <summary>
    ''' A user-specific layout file takes precedence over the shared config file, and the same
    ''' lookup applies to the toolbar. Column formats and visibility are set after loading, so they
    ''' override the loaded layout.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        Dim aLayoutName As String = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        Dim aLayoutnameUser As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        If VELLENIA.syFunktionen.FileExists(aLayoutnameUser) Then
            UltraGrid1.DisplayLayout.LoadFromXml(aLayoutnameUser)
        Else
            If (VELLENIA.syFunktionen.FileExists(aLayoutName)) Then
                UltraGrid1.DisplayLayout.LoadFromXml(aLayoutName)
            End If
        End If
        '---Toolbar-------------------
        Dim aLayoutName1 As String = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".toolbar"
        Dim aLayoutnameUser1 As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        If VELLENIA.syFunktionen.FileExists(aLayoutnameUser1) Then
            Toolbar.LoadFromXml(aLayoutnameUser1)
        Else
            If (VELLENIA.syFunktionen.FileExists(aLayoutName1)) Then
                Toolbar.LoadFromXml(aLayoutName1)
            End If
        End If

        ' ----- NEU ------ mit App und Grid Header ----------
        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader
        ' Header and hot-track appearances come from global application settings.
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow

        ' Filter-Provider anlegen.
        Dim filterUIProvider As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider
        ' Weise ihn dem Layout zu.
        e.Layout.Override.FilterUIProvider = filterUIProvider
        ' Setzte den Filter Stil auf FilterUIType.FilterRow.
        e.Layout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        ' The default date filter shows rows from this year OR the last quarter. Existing
        ' conditions are cleared first so the two conditions are not added again.
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Datum").FilterConditions.Clear()
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Datum").LogicalOperator = Infragistics.Win.UltraWinGrid.FilterLogicalOperator.Or
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Datum").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Equals, Infragistics.Win.UltraWinGrid.SpecialFilterOperands.ThisYear)
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Datum").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Equals, Infragistics.Win.UltraWinGrid.SpecialFilterOperands.LastQuarter)

        With UltraGrid1.DisplayLayout.Bands(0)
            .Columns.Item("Gesamt").Format = "###,##0.00"
            .Columns.Item("bezahlt").Format = "###,##0.00"
            .Columns.Item("offen").Format = "###,##0.00"
            .Columns.Item("Eingang am").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .Columns.Item("Eingang am").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns.Item("Eingang am").Header.Caption = "am"
            .Columns.Item("Bemerkung").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            .Columns.Item("Bemerkung").EditorComponent = ec_textbox
            ' These settings are applied only when the column is still editable, so a loaded
            ' layout that already marks it NoEdit keeps its own alignment and visibility.
            If .Columns.Item("Mahnung").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
                .Columns.Item("Mahnung").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns.Item("Mahnung").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns.Item("Mahnung").Hidden = True
            End If

            'Honorare
            If GBO.Programmoptionen.PARSY8.z1 = 0 Then
                .Columns.Item("Honorar Netto").Hidden = True
                .Columns.Item("Honorar Mwst").Hidden = True
                .Columns.Item("Beleg Ausgang").Hidden = True
                .Columns.Item("an Vermieter").Hidden = True
                .Columns.Item("Honorar Netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns.Item("Honorar Mwst").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns.Item("Beleg Ausgang").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns.Item("an Vermieter").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            End If

        End With


    End Sub

    ''' <summary>
    ''' Highlights rows whose paid amount is below the gross total. Both values pass through
    ''' CheckDBNull as numbers because empty cells hold DBNull.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("bezahlt").Value, VELLENIA.syKonstanten.enumObjectType.DBNumeric) < _
            VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Gesamt").Value, VELLENIA.syKonstanten.enumObjectType.DBNumeric) Then
            e.Row.Appearance.BackColor = Color.FromKnownColor(KnownColor.Wheat)
            e.Row.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        End If
    End Sub

    ''' <summary>
    ''' Saves the layout to the user path, which UltraGrid1_InitializeLayout prefers on the next
    ''' load.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim aLayoutName1 As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        UltraGrid1.DisplayLayout.SaveAsXml(aLayoutName1, CType(2324, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub

    ''' <summary>
    ''' Saves toolbar changes to the user path, which is read first on the next load.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim aLayoutName1 As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        Toolbar.SaveAsXml(aLayoutName1, True)
    End Sub

    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        ' Both shortcuts need an active row.
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        If e.KeyCode = Keys.Delete Then Call Delete_record()
        If e.KeyCode = Keys.Enter Then Call Zahlungseingang()
    End Sub

    ''' <summary>
    ''' Writes to the database only when "Beleg Ausgang" or "Bemerkung" differ from their original
    ''' values. Other edited cells are not saved here.
    ''' </summary>
    Private Sub UltraGrid1_BeforeRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles UltraGrid1.BeforeRowUpdate
        If _
            VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Beleg Ausgang").OriginalValue, VELLENIA.syKonstanten.enumObjectType.DBString) <> _
                VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Beleg Ausgang").Value, VELLENIA.syKonstanten.enumObjectType.DBString) Or
            VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Bemerkung").OriginalValue, VELLENIA.syKonstanten.enumObjectType.DBString) <>
                VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Bemerkung").Value, VELLENIA.syKonstanten.enumObjectType.DBString) Then

            ' A fresh object carries only the key fields (contract number and month) and the two
            ' editable fields to Update_MVERTRAG_VS_BelegAus.
            Dim oMVV As New GBO.MVERTRAG_VS
            With oMVV
                .MVVvertragsnr = VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Mietvertrag").Value, VELLENIA.syKonstanten.enumObjectType.DBNumInteger)
                .MVVmonat = VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Datum").Value, VELLENIA.syKonstanten.enumObjectType.DBDate)
                .MVVbelegaus = VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Beleg Ausgang").Value, VELLENIA.syKonstanten.enumObjectType.DBString)
                .MVVbemerkung = VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("Bemerkung").Value, VELLENIA.syKonstanten.enumObjectType.DBString)
                .Update_MVERTRAG_VS_BelegAus(oMVV)
            End With
        End If

    End Sub

    ''' <summary>
    ''' Opens the payment list dialog for the active row's contract, month and gross amount. The
    ''' dialog size is restored from and saved to the registry, and the grid reloads when the global
    ''' return code is "ok".
    ''' </summary>
    Private Sub Zahlungseingang()
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
        Else
            Dim oMVV As New GBO.MVERTRAG_VS
            oMVV = mMVVliste.Get_MVERTRAG_VS(UltraGrid1.ActiveRow.ListIndex + 1)

            Dim fw As New FormWindow
            Dim dlg As New Mvertrag_ZA_LST
            Dim aHeight As Integer
            Dim aWidth As Integer
            Try
                ' Missing or unreadable settings fall back to 160 by 430 through the Catch block.
                aHeight = CType(GetSetting("Pelvetor", "Mietvertrag_Zahlung", "Size.Height", CStr(160)), Integer)
                aWidth = CType(GetSetting("Pelvetor", "Mietvertrag_Zahlung", "Size.Width", CStr(430)), Integer)
                If aHeight < 160 Then aHeight = 160 'min Höhe
                ' Widths below 400 are raised to 430, and heights below 160 are raised to 160.
                If aWidth < 400 Then aWidth = 430 ' min Weite

            Catch ex As Exception
                aHeight = 160
                aWidth = 430
            End Try
            ' The mouse position is stored in globals before CalcWindowPos is called with the
            ' window size.
            VELLENIA.syKonstanten.gMousePosX = Control.MousePosition.X
            VELLENIA.syKonstanten.gMousePosY = Control.MousePosition.Y
            fw.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            fw.Controls.Add(dlg)
            dlg.Initialisieren(oMVV.MVVvertragsnr, oMVV.MVVmonat, oMVV.MVVbruttoG)
            dlg.Dock = DockStyle.Fill
            fw.Height = aHeight
            fw.Width = aWidth
            VELLENIA.syFunktionen.CalcWindowPos(fw.Height, fw.Width)
            ' Manual placement is used when a mouse coordinate is non-zero. Top and Left are set
            ' either way.
            If VELLENIA.syKonstanten.gMousePosX <> 0 Or VELLENIA.syKonstanten.gMousePosY <> 0 Then
                fw.StartPosition = FormStartPosition.Manual
            Else
                fw.StartPosition = FormStartPosition.CenterScreen
            End If
            fw.Top = VELLENIA.syKonstanten.gMousePosY + 10
            ' Centres the window horizontally on the cursor. For example, X = 800 and width 430
            ' give Left = 585.
            fw.Left = VELLENIA.syKonstanten.gMousePosX - fw.Width / 2
            fw.Text = "  Zahlungseingang"
            fw.ShowDialog()
            Try 'Size speichern
                ' Saves the size the user left the dialog at, so it reopens at that size.
                SaveSetting("Pelvetor", "Mietvertrag_Zahlung", "Size.Height", CStr(fw.Height))
                SaveSetting("Pelvetor", "Mietvertrag_Zahlung", "Size.Width", CStr(fw.Width))

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SaveSetting")
            End Try
            fw.Dispose()
            If VELLENIA.syKonstanten.gCmdRC = "ok" Then
                Call Mvertrag_VS_LST_MVVvertragsnr_show(lMVVvertragsnr)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the active row's charge record after confirmation, together with all payment records
    ''' for the same contract and month. Access level "2" is required.
    ''' </summary>
    Private Sub Delete_record()
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung AR")
            Exit Sub
        End If
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
        Else
            Dim oVS As New GBO.MVERTRAG_VS
            oVS = mMVVliste.Get_MVERTRAG_VS(UltraGrid1.ActiveRow.ListIndex + 1)
            VELLENIA.syKonstanten.rC = MsgBox("Vorschreibung » " & oVS.MVVmonat.ToString("yyyy.MM") & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
            If VELLENIA.syKonstanten.rC = vbYes Then
                ' Payments for the month are removed first, then the charge record. The month in
                ' the filter uses the short date format.
                GBO.A_BO.Delete_ALL("MVERTRAG_ZA", "MVZvertragsnr = " & oVS.MVVvertragsnr & " AND MVZmonat = '" & oVS.MVVmonat.ToShortDateString & "'")
                oVS.Delete_MVERTRAG_VS(oVS)
                ' Reloads so the list, the table and the grid indexes match again after the
                ' deletion.
                Call Mvertrag_VS_LST_MVVvertragsnr_show(lMVVvertragsnr)
            End If
        End If

    End Sub

End Class
