' Lets a user pick one unit (TOPS) of a project from a filterable grid and hands the choice back
' through the public Erg fields. The caller runs Top_SEL_TOPprojektnr_show, which loads the units
' through TOPSListe, copies each one into a DataTable bound to UltraGrid1, and hides columns by
' project type. It then calls UltraGrid1_InitializeLayout to apply stored layouts and the rental
' filter. Select_Record, reached from the select button, Enter or a double click, maps the active
' row back to mTOPListe, fills the result fields and disposes the parent; cmdExit marks the result
' "exit" instead. Update_Record opens a modal detail dialog and reloads the list with the
' remembered arguments when the dialog reports "ok", while column moves and toolbar changes are
' saved to per-user XML files.
Imports GBO

Public Class Top_SEL_TOPprojektnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Holds the loaded units in the same order in which rows are added to dT. Select_Record and
    ''' Update_Record rely on this order when they turn a grid row's ListIndex into a 1-based
    ''' Get_TOPS index.
    ''' </summary>
    Public mTOPListe As New TOPSListe
    ''' <summary>
    ''' ErgTOP and the following Erg fields are the control's results, read after the parent closes.
    ''' ErgButton is "ok" after a selection and "exit" after cancel.
    ''' </summary>
    Public ErgTOP As New TOPS
    Public ErgButton As String
    Public ErgTOPprojektnr As Long
    Public ErgTOPeinheitennr As String

    Public ErgTOPpreisbrutto As Double  'Code Brutto Preis
    Public ErgTOPpreisnetto As Double   'Code Netto Preis
    Public ErgTOPbruttoIST As Double    'IST Brutto Preis
    Public ErgTOPnettoIST As Double     'IST Netto Preis
    Public ErgTOPmieteN As Double       'Miete Netto
    Public ErgTOPmieteMwstP As Double   'Mwst
    Public ErgTOPbkN As Double          'BK Netto
    Public ErgTOPbkMwstP As Double      'MwstP
    Public ErgTOPvkadnr As Long         'adnr vom Käufer
    Public ErgTOPvkadnr2 As Long        'adnr2 vom Käufer

    ''' <summary>
    ''' True only when the selection came from a row double-click; the select button and Enter pass
    ''' False.
    ''' </summary>
    Public ErgDoppelClick As Boolean

    ''' <summary>
    ''' lTOPprojektnr, lSelect and lMV keep the arguments of the last show call, so Update_Record
    ''' can reload with the same project, extra filter and mode.
    ''' </summary>
    Private lTOPprojektnr As Long
    Private lSelect As String
    Private lMV As String
    ''' <summary>
    ''' The user's permission for "TOP". A value of "0" is raised to "1", and only "2" allows the
    ''' Neu and Ändern tools.
    ''' </summary>
    Private gSec As String

    ''' <summary>
    ''' Kept across calls: show clears its rows on each call but builds the columns only once.
    ''' </summary>
    Private dT As New DataTable

    ''' <summary>
    ''' Project type from PROJEKT. The value "M" changes captions, hidden columns and the name of
    ''' the layout file.
    ''' </summary>
    Private xxProjektart As String

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' nAnfang is the project number. nSelect is raw SQL text placed between the fixed WHERE
    ''' conditions and ORDER BY, so it is either empty or starts with its own operator such as AND.
    ''' nMV "MV" switches to rental mode. Any runtime error jumps to L0 and leaves the grid as far
    ''' as it was filled.
    ''' </summary>
    Public Sub Top_SEL_TOPprojektnr_show(ByVal nAnfang As Long, ByVal nSelect As String, ByVal nMV As String)
        Dim mTOPS As TOPS
        Dim zi As Integer
        Dim dR As DataRow

        lTOPprojektnr = nAnfang
        lSelect = nSelect
        lMV = nMV

        On Error GoTo L0

        ' Permission is read for the current Windows user on the "TOP" area before anything loads,
        ' and the toolbar handler checks it later.
        gSec = A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "TOP")
        If gSec = "0" Then gSec = "1"

        'Projektart ermitteln
        xxProjektart = PROJEKT.GetF_PJprojektart(lTOPprojektnr)

        ' Clear drops the rows but keeps the columns, so on a reload after Update_Record the
        ' column setup below is skipped.
        dT.Clear()
        If dT.Columns.Count = 0 Then
            'Every column of the data table has a ColumnName.Data Type is used to create the column.
            dT.Columns.Add("Projekt", GetType(System.Int64))
            dT.Columns.Add("Projektcode", GetType(System.String))
            dT.Columns.Add("Baulos", GetType(System.String))
            dT.Columns.Add("Einheit", GetType(System.String))
            dT.Columns.Add("Parifiz.", GetType(System.String))
            dT.Columns.Add("Art", GetType(System.String))
            dT.Columns.Add("Zi", GetType(System.Decimal))
            dT.Columns.Add("NFL m²", GetType(System.Decimal))
            dT.Columns.Add("VK-Brutto", GetType(System.Decimal))
            dT.Columns.Add("VK-Netto", GetType(System.Decimal))
            dT.Columns.Add("Geschoss", GetType(System.String))
            dT.Columns.Add("Status", GetType(System.String))
            dT.Columns.Add("Käufer", GetType(System.String))
            dT.Columns.Add("Mietstatus", GetType(System.String))
            dT.Columns.Add("Mieter", GetType(System.String))
            dT.Columns.Add("ObjektKurz", GetType(System.String))
            dT.Columns.Add("Auftraggeber", GetType(System.String))
            dT.Columns.Add("KM", GetType(System.String))
            dT.Columns.Add("Brutto", GetType(System.Decimal))
            dT.Columns.Add("Netto", GetType(System.Decimal))
            dT.Columns.Add("BK-Brutto", GetType(System.Decimal))
            dT.Columns.Add("BK-Netto", GetType(System.Decimal))
            dT.Columns.Add("Strasse", GetType(System.String))
            dT.Columns.Add("Plz", GetType(System.String))
            dT.Columns.Add("Ort", GetType(System.String))
            dT.Columns.Add("Beschreibung", GetType(System.String))
        End If

        ' The clause is stored in shared constants and then passed to the loader. For project 12
        ' with an empty nSelect it reads "WHERE TOPprojektnr = 12 AND TOPloek <> '*'  ORDER BY
        ' CTPtxt3 DESC, TOPeinheitennr", so rows marked '*' in TOPloek are left out.
        VELLENIA.syKonstanten.gSQLlimit = ""
        VELLENIA.syKonstanten.gSQLwhere = "WHERE TOPprojektnr = " & nAnfang & " AND TOPloek <> '*' " & nSelect & " ORDER BY CTPtxt3 DESC, TOPeinheitennr"

        ' The loader's third argument is True only in "MV" mode; the limit is emptied just before
        ' the call.
        If lMV <> "MV" Then
            mTOPListe.Load_TOPS_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere, False)
        Else
            mTOPListe.Load_TOPS_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere, True)
        End If

        ' Adds one grid row for each loaded unit, in list order. A count of 0 adds no rows and
        ' leaves the grid without an active row.
        For zi = 1 To mTOPListe.Count_TOPS

            mTOPS = New TOPS
            mTOPS = mTOPListe.Get_TOPS(zi)

            dR = dT.NewRow()

            dR("Projekt") = mTOPS.TOPprojektnr
            dR("Projektcode") = mTOPS._PJkurzzeichen
            dR("Baulos") = mTOPS.TOPbaulos
            dR("Einheit") = mTOPS.TOPeinheitennr
            dR("Parifiz.") = mTOPS.TOPparifizierung
            ' Code fields are stored as their description text from LadeCodebezeichnung. This is
            ' why the rental filter later compares Mietstatus with the text "vermietet".
            dR("Art") = A_BO.LadeCodebezeichnung("EINHEITENART", mTOPS.TOPeinheitenart, "A")
            dR("Zi") = mTOPS.TOPzimmer
            dR("NFL m²") = mTOPS.TOPnutzflaeche
            dR("VK-Brutto") = mTOPS.TOPvkpreisbrutto
            dR("VK-Netto") = mTOPS.TOPvkpreisnetto
            dR("Geschoss") = A_BO.LadeCodebezeichnung("GESCHOSS", mTOPS.TOPgeschoss, "A")
            dR("Status") = A_BO.LadeCodebezeichnung("EHSTATUS", mTOPS.TOPehstatus, "A")

            ' In sale mode Käufer comes from _ADsube1/_ADsube2. In MV mode Käufer comes from
            ' _ADsube3/_ADsube4 and Mieter from _ADsube1/_ADsube2. A filled second name overwrites
            ' the first assignment with both names joined by CrLf, so if only the second is filled
            ' the cell starts with an empty line.
            If lMV <> "MV" Then
                If mTOPS._ADsube1 <> "" Then dR("Käufer") = mTOPS._ADsube1
                If mTOPS._ADsube2 <> "" Then dR("Käufer") = mTOPS._ADsube1 & ControlChars.CrLf & mTOPS._ADsube2
            Else
                If mTOPS._ADsube3 <> "" Then dR("Käufer") = mTOPS._ADsube3
                If mTOPS._ADsube4 <> "" Then dR("Käufer") = mTOPS._ADsube3 & ControlChars.CrLf & mTOPS._ADsube4
                If mTOPS._ADsube1 <> "" Then dR("Mieter") = mTOPS._ADsube1
                If mTOPS._ADsube2 <> "" Then dR("Mieter") = mTOPS._ADsube1 & ControlChars.CrLf & mTOPS._ADsube2
            End If
            dR("Mietstatus") = A_BO.LadeCodebezeichnung("EHSTATUS", mTOPS.TOPehstatus2, "A")
            ' Auftraggeber stays DBNull when _ADsube is empty.
            If mTOPS._ADsube <> "" Then dR("Auftraggeber") = mTOPS._ADsube

            dR("ObjektKurz") = mTOPS.TOPobjektKurz
            dR("KM") = A_BO.LadeCodebezeichnung("OBJEKTART", mTOPS.TOPobjektart, "A")
            ' Object type "K" puts the sale prices into Brutto/Netto. Any other type uses the
            ' rent, so a rental unit shows TOPmieteB/TOPmieteN in those columns.
            If mTOPS.TOPobjektart = "K" Then
                dR("Brutto") = mTOPS.TOPvkpreisbrutto
                dR("Netto") = mTOPS.TOPvkpreisnetto
            Else
                dR("Brutto") = mTOPS.TOPmieteB
                dR("Netto") = mTOPS.TOPmieteN
            End If
            dR("BK-Brutto") = mTOPS.TOPbkB
            dR("BK-Netto") = mTOPS.TOPbkN
            dR("Strasse") = mTOPS.TOPstrasse
            dR("Plz") = mTOPS.TOPplz
            dR("Ort") = mTOPS.TOPort
            dR("Beschreibung") = mTOPS.TOPobjekt

            dT.Rows.Add(dR)

        Next

        ' Binding builds the grid columns from dT. The first row is made active so that Enter and
        ' the select button work at once.
        UltraGrid1.DataSource = dT

        If UltraGrid1.Rows.Count > 0 Then
            UltraGrid1.ActiveRow = UltraGrid1.Rows(0)
        End If

        'Nicht benötigte Felder verbergen
        With UltraGrid1.DisplayLayout.Bands(0)

            ' For "M" projects Parifiz. is captioned "Einheit Top" and the buyer and sale-price
            ' columns are hidden; otherwise the rental and detail price columns are hidden.
            ' Excluding a column from the column chooser stops users from showing it again.
            If xxProjektart = "M" Then
                .Columns("Parifiz.").Header.Caption = "Einheit Top"
                .Columns("Parifiz.").ColumnChooserCaption = "Einheit Top"
                .Columns("Käufer").Hidden = True
                .Columns("Käufer").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("VK-Brutto").Hidden = True
                .Columns("VK-Brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("VK-Netto").Hidden = True
                .Columns("VK-Netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("ObjektKurz").Hidden = True
                .Columns("ObjektKurz").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
            Else
                .Columns("ObjektKurz").Hidden = True
                .Columns("ObjektKurz").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("Auftraggeber").Hidden = True
                .Columns("Auftraggeber").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("KM").Hidden = True
                .Columns("KM").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("Brutto").Hidden = True
                .Columns("Brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("Netto").Hidden = True
                .Columns("Netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("BK-Brutto").Hidden = True
                .Columns("BK-Brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("BK-Netto").Hidden = True
                .Columns("BK-Netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
            End If

        End With

        ' Called directly with Nothing arguments, which the handler never reads. It applies the
        ' saved layout, the mode-specific columns and the rental filter after the hides above.
        UltraGrid1_InitializeLayout(Nothing, Nothing)

        ' The rental filter can hide the first row; then the first row shown becomes active.
        If UltraGrid1.ActiveRow IsNot Nothing AndAlso UltraGrid1.ActiveRow.IsFilteredOut Then
            UltraGrid1.ActiveRow = UltraGrid1.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)
        End If

        Exit Sub

' Shows the error number and text in a message box; the caption names TOP_LST_show.
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in TOP_LST_show")

    End Sub

    ''' <summary>
    ''' Neu and Ändern require gSec "2". Spalten opens the column selection dialog for the grid.
    ''' "Toolbar anzeigen" shows the toolbar again. Errors go to L4.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo L4

        Select Case e.Tool.Key
            Case "Neu"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung TOP")
                    Exit Sub
                End If
                Update_Record("NEW")

            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung TOP")
                    Exit Sub
                End If
                Update_Record("UPD")

            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, Ultragrid1)

            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True

        End Select

        Exit Sub

L4:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Ultragrid1.DoubleClickRow
        Select_Record(True)
    End Sub

    ''' <summary>
    ''' Runs on the grid's InitializeLayout event and from show. A per-user layout file is preferred
    ''' over the one in the config folder, and "M" projects use a separate _M file. The toolbar uses
    ''' one file pair for all project types. After loading, it sets appearances, the filter row and
    ''' the column states.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Ultragrid1.InitializeLayout
        Dim AppPath As String
        Dim UserApplPath As String

        Dim AppPathToolbar As String
        Dim UserApplPathToolbar As String

        If xxProjektart <> "M" Then
            AppPath = VELLENIA.syKonstanten.gPath & "\config\Top_SEL_TOPprojektnr.layout"
            UserApplPath = VELLENIA.syKonstanten.gUserApplPath & "\Top_SEL_TOPprojektnr.layout"
        Else
            AppPath = VELLENIA.syKonstanten.gPath & "\config\Top_SEL_TOPprojektnr_M.layout"
            UserApplPath = VELLENIA.syKonstanten.gUserApplPath & "\Top_SEL_TOPprojektnr_M.layout"
        End If

        If VELLENIA.syFunktionen.FileExists(UserApplPath) = True Then
            Me.Ultragrid1.DisplayLayout.LoadFromXml(UserApplPath)
        Else
            If VELLENIA.syFunktionen.FileExists(AppPath) = True Then Me.Ultragrid1.DisplayLayout.LoadFromXml(AppPath)
        End If

        AppPathToolbar = VELLENIA.syKonstanten.gPath & "\config\Top_SEL_TOPprojektnr.toolbar"
        UserApplPathToolbar = VELLENIA.syKonstanten.gUserApplPath & "\Top_SEL_TOPprojektnr.toolbar"

        If VELLENIA.syFunktionen.FileExists(UserApplPathToolbar) = True Then
            Toolbar.LoadFromXml(UserApplPathToolbar)
        Else
            If VELLENIA.syFunktionen.FileExists(AppPathToolbar) = True Then Toolbar.LoadFromXml(AppPathToolbar)
        End If

        Me.Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader
        Me.grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom

        Me.Ultragrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        Me.Ultragrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow

        Dim uiProvider As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider()
        Me.Ultragrid1.DisplayLayout.Override.FilterUIProvider = uiProvider
        Me.Ultragrid1.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow

        With Ultragrid1.DisplayLayout.Bands(0)

            ' Existing filters are cleared first, so repeated calls add the "vermietet" condition
            ' once instead of stacking copies.
            .ColumnFilters.ClearAllFilters()

            ' Käufer is read-only and multi-line, so CrLf-joined names show on two lines. AutoFree
            ' row sizing lets those rows grow taller.
            .Columns("Käufer").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .Columns("Käufer").CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]

            .Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            .Override.RowSizingArea = Infragistics.Win.UltraWinGrid.RowSizingArea.EntireRow


            .Columns("KM").Header.Caption = "Kauf/Miete"

            ' A column is hidden here only while it is not yet read-only. Once its activation is
            ' NoEdit, from an earlier call or a loaded layout, its Hidden state is left as it
            ' stands.
            If .Columns("Baulos").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
                .Columns("Baulos").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns("Baulos").Hidden = True
            End If

            If .Columns("Mietstatus").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
                .Columns("Mietstatus").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns("Mietstatus").Hidden = True
            End If

            If .Columns("Mieter").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
                .Columns("Mieter").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns("Mieter").Hidden = True
            End If

            If .Columns("Strasse").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
                .Columns("Strasse").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns("Strasse").Hidden = True
            End If
            If .Columns("Plz").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
                .Columns("Plz").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns("Plz").Hidden = True
            End If
            If .Columns("Ort").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
                .Columns("Ort").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns("Ort").Hidden = True
            End If
            If .Columns("Beschreibung").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
                .Columns("Beschreibung").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns("Beschreibung").Hidden = True
            End If

            ' Strasse, Plz and Ort are then forced visible whatever the step above did. Mieter and
            ' Mietstatus are set again by the mode check below.
            .Columns("Strasse").Hidden = False
            .Columns("Strasse").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[False]
            .Columns("Plz").Hidden = False
            .Columns("Plz").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[False]
            .Columns("Ort").Hidden = False
            .Columns("Ort").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[False]

            ' MV mode shows Mieter and Mietstatus and filters to rows whose Mietstatus text equals
            ' "vermietet". Other modes hide those columns and Beschreibung, and remove that
            ' condition.
            If lMV = "MV" Then

                .Columns("Mieter").Hidden = False
                .Columns("Mieter").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[False]
                .Columns("Mietstatus").Hidden = False
                .Columns("Mietstatus").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[False]

                .ColumnFilters("Mietstatus").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Equals, "vermietet")

            Else

                .Columns("Mieter").Hidden = True
                .Columns("Mieter").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("Mietstatus").Hidden = True
                .Columns("Mietstatus").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("Beschreibung").Hidden = True
                .Columns("Beschreibung").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]

                .ColumnFilters("Mietstatus").FilterConditions.Clear()

            End If

        End With

        ' In MV mode the Kauf/Miete column and the Neu and Ändern tools are hidden, so no units
        ' are created or edited from the rental list.
        If lMV = "MV" Then
            Ultragrid1.DisplayLayout.Bands(0).Columns("KM").Hidden = True
            Ultragrid1.DisplayLayout.Bands(0).Columns("KM").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]

            Toolbar.Tools("Neu").SharedProps.Visible = False
            Toolbar.Tools("Ändern").SharedProps.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Saves the layout after a column move to the per-user file that matches the project type,
    ''' using the cast property-category value. The next InitializeLayout prefers this file over the
    ''' config copy.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles Ultragrid1.AfterColPosChanged
        Dim UserApplPath As String

        If xxProjektart <> "M" Then
            UserApplPath = VELLENIA.syKonstanten.gUserApplPath & "\Top_SEL_TOPprojektnr.layout"
        Else
            UserApplPath = VELLENIA.syKonstanten.gUserApplPath & "\Top_SEL_TOPprojektnr_M.layout"
        End If


        Me.Ultragrid1.DisplayLayout.SaveAsXml(UserApplPath, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub
    ''' <summary>
    ''' Saves toolbar changes to one per-user file, whatever the project type.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim UserApplPath As String

        UserApplPath = VELLENIA.syKonstanten.gUserApplPath & "\Top_SEL_TOPprojektnr.toolbar"

        Me.Toolbar.SaveAsXml(UserApplPath, True)
    End Sub

    Private Sub cmdSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSelect.Click
        Select_Record(False)
    End Sub
    ''' <summary>
    ''' Cancel resets the result, project, unit and TOPS fields and disposes the parent container.
    ''' The other Erg fields keep their earlier values.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ErgButton = "exit"
        ErgTOPprojektnr = 0
        ErgTOPeinheitennr = ""
        ErgTOP = New TOPS
        Me.Parent.Dispose()


    End Sub
    ''' <summary>
    ''' Needs an active row. The row's ListIndex is its position in dT, and adding 1 gives the
    ''' 1-based Get_TOPS index: the third row has ListIndex 2 and maps to Get_TOPS(3).
    ''' </summary>
    Private Sub Select_Record(ByVal nDoubleClick As Boolean)
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Select_Record")
            Exit Sub
        End If

        Dim mTOPS As New TOPS

        mTOPS = mTOPListe.Get_TOPS(UltraGrid1.ActiveRow.ListIndex + 1)
        ErgTOP = mTOPS
        ErgTOPprojektnr = mTOPS.TOPprojektnr
        ErgTOPeinheitennr = mTOPS.TOPeinheitennr
        ErgTOPpreisbrutto = mTOPS.TOPvkpreisbrutto
        ErgTOPpreisnetto = mTOPS.TOPvkpreisnetto
        ErgTOPbruttoIST = mTOPS.TOPvkISTbrutto
        ErgTOPnettoIST = mTOPS.TOPvkISTnetto
        ErgTOPmieteN = mTOPS.TOPmieteN
        ErgTOPmieteMwstP = mTOPS.TOPmieteMwstP
        ErgTOPbkN = mTOPS.TOPbkN
        ErgTOPbkMwstP = mTOPS.TOPbkMwstP
        ErgTOPvkadnr = mTOPS.TOPvkadnr
        ErgTOPvkadnr2 = mTOPS.TOPvkadnr2
        ErgDoppelClick = nDoubleClick

        ErgButton = "ok"
        Me.Parent.Dispose()

    End Sub

    ''' <summary>
    ''' Enter selects the active row, but not while the filter row is active, so typing a filter and
    ''' pressing Enter does not close the control.
    ''' </summary>
    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Ultragrid1.KeyDown
        If UltraGrid1.ActiveRow Is Nothing OrElse UltraGrid1.ActiveRow.IsFilterRow Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Select_Record(False)
        End If
    End Sub

    ''' <summary>
    ''' "UPD" takes the project and unit from the active row. "NEW" requires a project and uses unit
    ''' 0. A fresh TOPS is read with Read_TOPS and passed in TOP_Args with "VK" to a TOP_DTL control
    ''' hosted in a modal FormWindow.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)

        Dim mTOPS As New TOPS

        Dim zipr As Long
        Dim zein As String

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If

            ' zipr first holds the 1-based list index and is then reused for the unit's project
            ' number.
            zipr = UltraGrid1.ActiveRow.ListIndex + 1
            mTOPS = mTOPListe.Get_TOPS(zipr)
            zipr = mTOPS.TOPprojektnr
            zein = mTOPS.TOPeinheitennr
        Else
            If lTOPprojektnr = 0 Then
                MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Einheit erstellen")
                Exit Sub
            End If
            zipr = lTOPprojektnr
            zein = 0
        End If

        mTOPS = mTOPS.Read_TOPS(zipr, zein, "1")
        Dim args As New TOP_Args(mTOPS, "VK")
        Dim FW As New FormWindow
        Dim mCDBL As New TOP_DTL

        mCDBL.TOP_DTL_show("", args, lTOPprojektnr, False)
        FW.Controls.Add(mCDBL)

        If nModus = "NEW" Then FW.Text = "   Neuanlage"
        If nModus = "UPD" Then FW.Text = "   Änderung"
        ' Permission "1" overrides the mode caption with "Anzeige".
        If gSec = "1" Then FW.Text = "   Anzeige"

        FW.ShowDialog()

        FW.Dispose()

        ' The list is reloaded only when the shared return code reads "ok" after the dialog
        ' closes, using the arguments kept from the last show call.
        If VELLENIA.syKonstanten.gCmdRC = "ok" Then
            Top_SEL_TOPprojektnr_show(lTOPprojektnr, lSelect, lMV)
        End If

    End Sub

End Class
