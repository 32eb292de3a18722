' Shows linked ER_VERR records for one of three selection modes in an UltraGrid, and lets the user
' add, edit, delete, export, mail and split them. Initialisieren stores the mode key and the
' matching IDs, then calls Ultragrid1_einlesen. That method fills the UDS data source and, in mode
' 3 only, sums the open, net and gross totals. The layout, row-initialisation, save and
' double-click handlers all branch on the same nControl value, so Initialisieren must run before
' the user works with the grid. Grid and toolbar layouts are read from a per-user file first, then
' from the shared config folder, and column moves or toolbar changes are written back to the
' per-user file.
Imports GBO.A_BO
Imports GBO.Programmoptionen
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports VELLENIA.Systemfunktionen
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Documents.Excel
Imports Infragistics.Win
''' <summary>
''' Inherits UserControl, so it needs a hosting parent; cmdExit closes by disposing that parent, and
''' detail, mail and picker windows are opened from here as modal dialogs.
''' </summary>
Public Class ER_VERR_LST
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Security level that Initialisieren reads for "ER"; the "Ändern" tool needs "2", and "1" only
    ''' changes the title of the detail window to "Anzeige".
    ''' </summary>
    Dim gSec As String
    ''' <summary>
    ''' Only used by "Löschen", which tries to remove the deleted row from it by list index and
    ''' ignores any error.
    ''' </summary>
    Dim dT As DataTable = New DataTable
    ''' <summary>
    ''' Mode key "1", "2" or "3" from Initialisieren; it chooses the WHERE filter, the visible
    ''' columns, the source of Unternehmer, and how new rows are keyed.
    ''' </summary>
    Private nControl As String
    ''' <summary>
    ''' Project number passed to the contract and Mangel pickers and stored on every newly inserted
    ''' row.
    ''' </summary>
    Private nProjektnr As Long
    ''' <summary>
    ''' Mode 1 keys: nWVNR and nPOSNR filter the list and are stamped on new rows.
    ''' </summary>
    Private nWVNR As Long
    Private nPOSNR As Long
    ''' <summary>
    ''' Mode 2 key: filters by ERWwvnr2, overrides the cell value on insert, and is checked for an
    ''' existing 'SR' record before insert.
    ''' </summary>
    Private nWVNR2 As Long
    ''' <summary>
    ''' Mode 3 key: filters by ERWmangelid; new rows do not receive it because mode 3 turns off the
    ''' add row.
    ''' </summary>
    Private nMNGID As Long
    ''' <summary>
    ''' Set when a double-click opens a document from the ER cell, so that the DoubleClickRow of the
    ''' same gesture returns once without opening the detail window.
    ''' </summary>
    Private Documentclick As Boolean
    Dim rER As GBO.ER = New GBO.ER()
    ''' <summary>
    ''' Totals that Ultragrid1_einlesen resets to 0 on every load and accumulates only in mode 3;
    ''' xREoffen counts only rows whose ERWabgerechnet is "0".
    ''' </summary>
    Public xREoffen As Double
    Public xREbrutto As Double
    Public xREnetto As Double
    ''' <summary>
    ''' Amount that cmdAliquot splits across the rows; it is set only through the constructor, and
    ''' while it is 0 the split refuses to run.
    ''' </summary>
    Private xReSumme As Double

#Region " Vom Windows Form Designer generierter Code "

    ''' <summary>
    ''' Leaves xReSumme at 0, so cmdAliquot shows its "not entered" message on this instance.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Stores the amount to be split by cmdAliquot after the designer controls exist.
    ''' </summary>
    Public Sub New(Optional ByVal RESUMME As Double = 0)
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie die Initialisierung nach dem Aufruf von InitializeComponent() hinzu.
        xReSumme = RESUMME
    End Sub

#End Region

    ''' <summary>
    ''' Returns a pair: the number of grid rows after loading, and xREoffen. For example, mode 3
    ''' with four records of which two are unbilled, with net 100 and 50, returns (4, 150). In modes
    ''' 1 and 2 the second value is always 0, because no totals are summed there.
    ''' </summary>
    Public Function Initialisieren(ByVal xControl As String,
                                   ByVal xProjektnr As Long,
                                   ByVal xValue1 As Long,
                                   ByVal xValue2 As Long) As Tuple(Of Long, Double)
        nControl = xControl
        nProjektnr = xProjektnr
        ' xValue1 and xValue2 mean different keys per mode: contract and position in mode 1, the
        ' second contract in mode 2, the Mangel ID in mode 3; xValue2 is ignored outside mode 1.
        Select Case nControl
            Case "1"
                nWVNR = xValue1
                nPOSNR = xValue2
            Case "2"
                nWVNR2 = xValue1
                Me.grpBottom.Visible = False
                ' Modes 2 and 3 hide the bottom group and the aliquot button, and the grid grows
                ' by 40 pixels into the freed space.
                Me.UltraGrid1.Height = Me.UltraGrid1.Height + 40
                Me.cmdAliquot.Visible = False
            Case "3"
                nMNGID = xValue1
                Me.grpBottom.Visible = False
                Me.UltraGrid1.Height = Me.UltraGrid1.Height + 40
                Me.cmdAliquot.Visible = False
        End Select

        grpBottom.Appearance = gAppBottom

        xxxART.DataSource = GBO.A_BO.LadeCodetabelle("WEITERVERRECHNUNG", "A")

        ' Loads only after nControl and its keys are set, because the WHERE clause is built from
        ' them.
        Ultragrid1_einlesen()

        ' Read after the load; it is only consulted later, in toolbar and double-click handlers.
        gSec = GBO.A_BO.GetSecurity(gWinUser, "ER")

        Initialisieren = New Tuple(Of Long, Double)(UltraGrid1.Rows.Count, xREoffen)


    End Function
    ''' <summary>
    ''' Rebuilds the grid from storage. It clears UDS, resets the totals, loads the list filtered
    ''' for the current mode, and copies each record into a new UltraDataRow. It returns xREoffen.
    ''' Its callers are Initialisieren, the delete, aliquot, Umbuchen and detail-window paths.
    ''' </summary>
    Public Function Ultragrid1_einlesen() As Double

        Try

            UDS.Rows.Clear()
            xREoffen = 0
            xREbrutto = 0
            xREnetto = 0

            Dim rER_VERRListe = New GBO.ER_VERRListe
            Select Case nControl
                Case "1"
                    ' Filter example: nWVNR = 120 and nPOSNR = 3 give "WHERE ERWwvnr = 120 AND
                    ' ERWposnr = 3".
                    rER_VERRListe.Load_ER_VERR_Liste("", "WHERE ERWwvnr = " & nWVNR & " AND ERWposnr = " & nPOSNR)
                Case "2"
                    rER_VERRListe.Load_ER_VERR_Liste("", "WHERE ERWwvnr2 = " & nWVNR2)
                Case "3"
                    rER_VERRListe.Load_ER_VERR_Liste("", "WHERE ERWmangelid = " & nMNGID)
            End Select

            Dim nC As Long
            ' Items are fetched with 1-based positions from 1 to Count_ER_VERR.
            For nC = 1 To rER_VERRListe.Count_ER_VERR

                Dim rER_VERR As GBO.ER_VERR = New GBO.ER_VERR
                rER_VERR = rER_VERRListe.Get_ER_VERR(nC)

                Dim UDR As Infragistics.Win.UltraWinDataSource.UltraDataRow = UDS.Rows.Add()

                ' The icon is set only when _ERgfnummer2 > 0; DoubleClickCell opens a document
                ' only for an ER cell whose text is not empty.
                If rER_VERR._ERgfnummer2 > 0 Then UDR.Item("ER") = gIconER
                UDR.Item("Id") = rER_VERR.ERWid
                UDR.Item("Wvnr") = rER_VERR.ERWwvnr
                UDR.Item("Posnr") = rER_VERR.ERWposnr
                UDR.Item("Projektnr") = rER_VERR.ERWprojektnr
                UDR.Item("Wvnr2") = rER_VERR.ERWwvnr2
                ' In mode 1 the company comes from _WVsube; in modes 2 and 3 it comes from
                ' _ERsube.
                If nControl = "1" Then UDR.Item("Unternehmer") = rER_VERR._WVsube
                If nControl = "2" Then UDR.Item("Unternehmer") = rER_VERR._ERsube
                If nControl = "3" Then UDR.Item("Unternehmer") = rER_VERR._ERsube
                UDR.Item("Mangelid") = rER_VERR.ERWmangelid
                UDR.Item("Bezeichnung") = rER_VERR.ERWbezeichnung
                UDR.Item("Art") = rER_VERR.ERWart
                UDR.Item("abgerechnet") = False
                ' Any stored value other than "0" counts as billed; BeforeRowUpdate writes only
                ' "0" or "1".
                If rER_VERR.ERWabgerechnet <> "0" Then UDR.Item("abgerechnet") = True
                ' Dates on or before 30 Dec 1899, the OLE automation zero date, are left blank
                ' instead of shown.
                If rER_VERR.ERWaeda > DateSerial(1899, 12, 30) Then UDR.Item("abgerechnet am") = rER_VERR.ERWaeda
                UDR.Item("abgerechnet von") = rER_VERR.ERWaeuser
                UDR.Item("ERgfnummer2") = rER_VERR._ERgfnummer2
                UDR.Item("ERgfnrpos2") = rER_VERR._ERgfnrpos2
                UDR.Item("Rechnungsnr") = rER_VERR._ERerechnungsnr
                If rER_VERR._ERdatum > DateSerial(1899, 12, 30) Then UDR.Item("Datum") = rER_VERR._ERdatum
                UDR.Item("Gewerk") = rER_VERR._GEWnummer
                UDR.Item("Gew.Bezeichnung") = rER_VERR._GEWbezeichnung
                UDR.Item("Netto") = rER_VERR.ERWnetto
                UDR.Item("Brutto") = rER_VERR.ERWbrutto
                ' Totals are kept only in mode 3, where Zahlbetrag is also filled. With a net of
                ' 100 and _ERustproz 20, the gross is 120.00. Without a net, a Zahlbetrag of 120
                ' at 20 percent gives a net of 120 / 120 × 100 = 100.00.
                If nControl = "3" Then
                    ' ERWnetto is numeric, so comparing it with Nothing compares with 0; this
                    ' branch handles rows with a net amount entered.
                    If rER_VERR.ERWnetto <> Nothing Then
                        If rER_VERR.ERWabgerechnet = "0" Then
                            xREoffen = xREoffen + rER_VERR.ERWnetto
                        End If
                        xREnetto += rER_VERR.ERWnetto
                        Dim xZeileBrutto As Double = MathRound(rER_VERR.ERWnetto + (rER_VERR.ERWnetto * rER_VERR._ERustproz / 100), 2)
                        xREbrutto += xZeileBrutto
                        UDR.Item("Zahlbetrag") = xZeileBrutto
                    Else
                        If rER_VERR.ERWabgerechnet = "0" Then
                            xREoffen = xREoffen + rER_VERR._ERzahlbetrag
                        End If
                        xREbrutto += rER_VERR._ERzahlbetrag
                        xREnetto += MathRound(rER_VERR._ERzahlbetrag / (100 + rER_VERR._ERustproz) * 100, 2)
                        UDR.Item("Zahlbetrag") = rER_VERR._ERzahlbetrag
                    End If

                End If

            Next

        Catch ex As Exception
            ' Rows already added stay in the grid, and the partial totals are still returned.
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Fehler in Ultragrid1_einlesen")
        End Try

        Return xREoffen

    End Function

    ''' <summary>
    ''' Loads the grid layout and the toolbar layout from the per-user file when it exists,
    ''' otherwise from gPath\config. It then sets header colours and hides columns per mode. Hidden
    ''' columns are also removed from the column chooser, so the user cannot bring them back.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim filename As String = gPath & "\config\" & Me.Name & ".layout"
        Dim userAppFileName As String = gUserApplPath & "\" & Me.Name & ".layout"
        If FileExists(userAppFileName) Then
            Call UltraGrid1.DisplayLayout.LoadFromXml(userAppFileName)
        Else
            If FileExists(filename) Then
                Call UltraGrid1.DisplayLayout.LoadFromXml(filename)
            End If
        End If

        Dim tbfilename As String = gPath & "\config\" & Me.Name & ".toolbar"
        Dim tbuserAppFileName As String = gUserApplPath & "\" & Me.Name & ".toolbar"

        If FileExists(tbuserAppFileName) Then
            Call Toolbar.LoadFromXml(tbuserAppFileName)
        Else
            If FileExists(tbfilename) Then
                Call Toolbar.LoadFromXml(tbfilename)
            End If
        End If

        ' grid header colors
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow
        ' Art and the Vertragssumme helper column, which cmdAliquot fills, are hidden in every
        ' mode.
        With e.Layout.Bands(0)
            .Columns("Art").Hidden = True
            .Columns("Art").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
            .Columns("Vertragssumme").Hidden = True
            .Columns("Vertragssumme").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
            Select Case nControl
                Case "1"
                    ' Mode 1 removes Umbuchen and Ändern and hides all billing, invoice and trade
                    ' columns.
                    Toolbar.Tools("Umbuchen").SharedProps.Visible = False
                    Toolbar.Tools("Ändern").SharedProps.Visible = False
                    .Columns("Unternehmer").Header.Caption = "an Unternehmer"
                    .Columns("ER").Hidden = True
                    .Columns("ER").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
                    .Columns("abgerechnet").Hidden = True
                    .Columns("abgerechnet").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
                    .Columns("abgerechnet am").Hidden = True
                    .Columns("abgerechnet am").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
                    .Columns("abgerechnet von").Hidden = True
                    .Columns("abgerechnet von").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
                    .Columns("Rechnungsnr").Hidden = True
                    .Columns("Rechnungsnr").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
                    .Columns("Datum").Hidden = True
                    .Columns("Datum").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
                    .Columns("Gewerk").Hidden = True
                    .Columns("Gewerk").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
                    .Columns("Gew.Bezeichnung").Hidden = True
                    .Columns("Gew.Bezeichnung").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
                    .Columns("Zahlbetrag").Hidden = True
                    .Columns("Zahlbetrag").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
                    ' Unless program option PARKM4.x6 is "J", mode 1 also hides the
                    ' second-contract, company and amount columns.
                    If GBO.Programmoptionen.PARKM4.x6 <> "J" Then
                        .Columns("Wvnr2").Hidden = True
                        .Columns("Wvnr2").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
                        .Columns("Unternehmer").Hidden = True
                        .Columns("Unternehmer").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
                        .Columns("Netto").Hidden = True
                        .Columns("Netto").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
                        .Columns("Brutto").Hidden = True
                        .Columns("Brutto").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
                    End If
                Case "2"
                    Toolbar.Tools("Umbuchen").SharedProps.Visible = False
                    .Columns("Unternehmer").Header.Caption = "von Unternehmer"
                    .Columns("Wvnr2").Hidden = True
                    .Columns("Wvnr2").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
                    .Columns("Mangelid").Hidden = True
                    .Columns("Mangelid").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
                    .Columns("Zahlbetrag").Hidden = True
                    .Columns("Zahlbetrag").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
                Case "3"
                    ' Mode 3 has no add row, so BeforeRowUpdate only ever updates existing records
                    ' there; Netto and Brutto give way to the computed Zahlbetrag.
                    e.Layout.Override.AllowAddNew = AllowAddNew.No
                    .Columns("Unternehmer").Header.Caption = "Unternehmer"
                    .Columns("Wvnr2").Hidden = True
                    .Columns("Wvnr2").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
                    .Columns("Mangelid").Hidden = True
                    .Columns("Mangelid").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
                    .Columns("Netto").Hidden = True
                    .Columns("Netto").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
                    .Columns("Brutto").Hidden = True
                    .Columns("Brutto").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Per-row lock that lets each row be linked to either a Mangel or a second contract, not both.
    ''' A row with Mangelid 5 and Wvnr2 0 gets Wvnr2 locked and Mangelid editable; a row with both 0
    ''' keeps both editable.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        Dim rRow As UltraGridRow = e.Row
        If CheckDBNull(rRow.Cells("MangelId").Value, enumObjectType.DcmType) <> 0 Then
            rRow.Cells("Wvnr2").Activation = Activation.NoEdit
        Else
            rRow.Cells("Netto").Activation = Activation.AllowEdit
            rRow.Cells("Wvnr2").Activation = Activation.AllowEdit

        End If
        If CheckDBNull(rRow.Cells("Wvnr2").Value, enumObjectType.DcmType) <> 0 Then
            rRow.Cells("Mangelid").Activation = Activation.NoEdit
        Else
            rRow.Cells("Mangelid").Activation = Activation.AllowEdit
        End If
    End Sub

    ''' <summary>
    ''' New rows start with Art "0", zero amounts and not billed, so the insert path reads defined
    ''' values for these cells.
    ''' </summary>
    Private Sub Ultragrid1_InitializeTemplateAddRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeTemplateAddRowEventArgs) Handles UltraGrid1.InitializeTemplateAddRow
        With e.TemplateAddRow
            .Cells("Art").Value = "0"
            .Cells("Netto").Value = 0.0
            .Cells("Brutto").Value = 0.0
            .Cells("abgerechnet").Value = False
        End With
    End Sub

    ''' <summary>
    ''' Saving here writes the per-user layout file, which InitializeLayout prefers on the next
    ''' load; the categories argument is passed through as given.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(sender As Object, e As AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged

        Dim userAppFileName As String = gUserApplPath & "\" & Me.Name & ".layout"
        UltraGrid1.DisplayLayout.SaveAsXml(userAppFileName, CType(2324, Infragistics.Win.UltraWinGrid.PropertyCategories))

    End Sub

    ''' <summary>
    ''' Written to the per-user toolbar file, which InitializeLayout reads before the shared one.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(sender As System.Object, e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim userAppFileName As String = gUserApplPath & "\" & Me.Name & ".toolbar"
        Toolbar.SaveAsXml(userAppFileName, True)
    End Sub


    ''' <summary>
    ''' Unlike InitializeRow, this sets CellActivation on whole columns, so one edited cell changes
    ''' editability for every row. Columns are matched by their header captions, so renaming a
    ''' caption in a saved layout stops this from applying.
    ''' </summary>
    Private Sub UltraGrid1_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.AfterCellUpdate

        If e.Cell.Column.Header.Caption = "Mangel-Id" Then
            If CheckDBNull(e.Cell.Value, enumObjectType.IntType) <> 0 Then
                UltraGrid1.DisplayLayout.Bands(0).Columns("Wvnr2").CellActivation = Activation.NoEdit
            Else
                UltraGrid1.DisplayLayout.Bands(0).Columns("Netto").CellActivation = Activation.AllowEdit
                UltraGrid1.DisplayLayout.Bands(0).Columns("Wvnr2").CellActivation = Activation.AllowEdit
            End If
        End If
        If e.Cell.Column.Header.Caption = "an Werkvertrag" Then
            If CheckDBNull(e.Cell.Value, enumObjectType.IntType) <> 0 Then
                UltraGrid1.DisplayLayout.Bands(0).Columns("Mangelid").CellActivation = Activation.NoEdit
            Else
                UltraGrid1.DisplayLayout.Bands(0).Columns("Mangelid").CellActivation = Activation.AllowEdit
            End If
        End If


    End Sub

    ''' <summary>
    ''' Checking or unchecking "abgerechnet" stamps the current time and Windows user on the active
    ''' row; BeforeRowUpdate then saves both.
    ''' </summary>
    Private Sub UltraGrid1_CellChange(sender As Object, e As CellEventArgs) Handles UltraGrid1.CellChange
        If e.Cell.Column.Header.Caption = "abgerechnet" Then
            UltraGrid1.ActiveRow.Cells("abgerechnet am").Value = Now
            UltraGrid1.ActiveRow.Cells("abgerechnet von").Value = gWinUser
        End If
    End Sub
    ''' <summary>
    ''' Saves the row before the grid commits it. Id 0 means a new record: it is validated,
    ''' inserted, and gets its new Id. Otherwise the stored record is read by Id and overwritten.
    ''' Setting e.Cancel keeps the grid from committing, so each failed check, failed insert or
    ''' update, and any exception cancels.
    ''' </summary>
    Private Sub Ultragrid1_BeforeRowUpdate(sender As Object, e As CancelableRowEventArgs) Handles UltraGrid1.BeforeRowUpdate
        Try

            If CheckDBNull(e.Row.Cells("Id").Value, enumObjectType.IntType) = 0 Then
                If nControl = "1" Then

                    ' In mode 1 at least one of Wvnr2 or Mangelid must be non-zero; with both 0
                    ' the row is rejected.
                    If CheckDBNull(e.Row.Cells("Wvnr2").Value, enumObjectType.IntType) = 0 _
                    And CheckDBNull(e.Row.Cells("Mangelid").Value, enumObjectType.IntType) = 0 Then
                        MsgBox("Zuordnung Werkvertrag und/oder Mangel ist erforderlich", MsgBoxStyle.OkOnly, "Weiterverrechnung eingeben")
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
                ' Blocks new rows when the mode-2 contract already has a record with
                ' ERrechnungsart 'SR', for example "WHERE ERwvnr = 45 AND ERrechnungsart='SR'" for
                ' nWVNR2 = 45; the message says a final invoice is already recorded.
                If nWVNR2 > 0 And nControl = "2" Then
                    Dim rERListe = New GBO.ERListe()
                    rERListe.Load_ER_Liste("", "WHERE ERwvnr = " & nWVNR2 & " AND ERrechnungsart='SR'", False)
                    If rERListe.Count_ER > 0 Then
                        MsgBox("Schlussrechnung ist bereits erfasst - Neueingabe nicht möglich", MsgBoxStyle.OkOnly, "Weiterverrechnung eingeben")
                        e.Cancel = True
                        Exit Sub

                    End If
                End If
                ' Same 'SR' check in mode 1, using the contract the user entered in the Wvnr2
                ' cell.
                If CheckDBNull(e.Row.Cells("Wvnr2").Value, enumObjectType.IntType) > 0 And nControl = "1" Then
                    Dim rERListe = New GBO.ERListe()
                    rERListe.Load_ER_Liste("", "WHERE ERwvnr = " & CheckDBNull(e.Row.Cells("Wvnr2").Value, enumObjectType.IntType) & " AND ERrechnungsart='SR'", False)
                    If rERListe.Count_ER > 0 Then
                        MsgBox("Schlussrechnung ist bereits erfasst - Neueingabe nicht möglich", MsgBoxStyle.OkOnly, "Weiterverrechnung eingeben")
                        e.Cancel = True
                        Exit Sub
                    End If
                End If

                Dim rER_VERR = New GBO.ER_VERR
                With rER_VERR
                    ' The Id is reserved before the insert, and it is copied into the cell only
                    ' after the insert succeeds.
                    .ERWid = GetNewRecordID("ERW")
                    If nControl = "1" Then
                        .ERWwvnr = nWVNR
                        .ERWposnr = nPOSNR
                    End If
                    .ERWprojektnr = nProjektnr
                    ' In mode 2 the cell value is replaced by nWVNR2, because that column is
                    ' hidden there.
                    .ERWwvnr2 = CheckDBNull(e.Row.Cells("Wvnr2").Value, enumObjectType.IntType)
                    If nControl = "2" Then
                        .ERWwvnr2 = nWVNR2
                    End If
                    .ERWmangelid = CheckDBNull(e.Row.Cells("Mangelid").Value, enumObjectType.IntType)
                    .ERWbezeichnung = CheckDBNull(e.Row.Cells("Bezeichnung").Value, enumObjectType.StrType)
                    .ERWnetto = CheckDBNull(e.Row.Cells("Netto").Value, enumObjectType.DcmType)
                    .ERWbrutto = CheckDBNull(e.Row.Cells("Brutto").Value, enumObjectType.DcmType)
                    .ERWart = CheckDBNull(e.Row.Cells("Art").Value, enumObjectType.StrType)
                    ' The boolean cell is stored as "1" or "0", the only values
                    ' Ultragrid1_einlesen tells apart.
                    .ERWabgerechnet = "0"
                    If CheckDBNull(e.Row.Cells("abgerechnet").Value, enumObjectType.BooleanType) = True Then .ERWabgerechnet = "1"
                    .ERWaeda = CheckDBNull(e.Row.Cells("abgerechnet am").Value, enumObjectType.DtmType)
                    .ERWaeuser = CheckDBNull(e.Row.Cells("abgerechnet von").Value, enumObjectType.StrType)
                    If Not .Insert_ER_VERR(rER_VERR) Then
                        e.Cancel = True
                        Exit Sub
                    End If
                    ' With a non-zero Id, later saves of this row take the update branch instead
                    ' of inserting again.
                    e.Row.Cells("Id").Value = .ERWid
                End With
            Else
                Dim gER_VERR = New GBO.ER_VERR
                ' Contract, position and project number keep their stored values; only the
                ' editable cell fields are copied over.
                gER_VERR = gER_VERR.Read_ER_VERR(CheckDBNull(e.Row.Cells("Id").Value, enumObjectType.IntType))
                With gER_VERR
                    .ERWwvnr2 = CheckDBNull(e.Row.Cells("Wvnr2").Value, enumObjectType.IntType)
                    .ERWmangelid = CheckDBNull(e.Row.Cells("Mangelid").Value, enumObjectType.IntType)
                    .ERWbezeichnung = CheckDBNull(e.Row.Cells("Bezeichnung").Value, enumObjectType.StrType)
                    .ERWnetto = CheckDBNull(e.Row.Cells("Netto").Value, enumObjectType.DcmType)
                    .ERWbrutto = CheckDBNull(e.Row.Cells("Brutto").Value, enumObjectType.DcmType)
                    .ERWart = CheckDBNull(e.Row.Cells("Art").Value, enumObjectType.StrType)
                    .ERWabgerechnet = "0"
                    If CheckDBNull(e.Row.Cells("abgerechnet").Value, enumObjectType.BooleanType) = True Then .ERWabgerechnet = "1"
                    .ERWaeda = CheckDBNull(e.Row.Cells("abgerechnet am").Value, enumObjectType.DtmType)
                    .ERWaeuser = CheckDBNull(e.Row.Cells("abgerechnet von").Value, enumObjectType.StrType)
                    If Not .Update_ER_VERR(gER_VERR) Then e.Cancel = True
                End With

            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Fehler in Ultragrid1_BeforeRowUpdate")
            e.Cancel = True
        End Try
    End Sub
    ''' <summary>
    ''' Opens the document referenced by the active row's ERgfnummer2 and ERgfnrpos2, and sets
    ''' Documentclick so that the DoubleClickRow of the same gesture returns once without action.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickCell(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles UltraGrid1.DoubleClickCell
        If e.Cell.Column.Key = "ER" Then
            If e.Cell.Text <> "" Then
                Documentclick = True
                Call ShowGfallDocument(CheckDBNull(UltraGrid1.ActiveRow.Cells("ERgfnummer2").Value, enumObjectType.IntType),
                                        CheckDBNull(UltraGrid1.ActiveRow.Cells("ERgfnrpos2").Value, enumObjectType.IntType))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the detail control for the active row's Wvnr and Posnr in a modal FormWindow near the
    ''' mouse, and reloads the grid when gCmdRC is "ok". Mode 1 never opens it. The "Ändern" tool
    ''' calls this with Nothing arguments, which is fine because sender and e are not used.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(sender As Object, e As DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        If nControl = "1" Then Exit Sub
        If Documentclick = True Then
            Documentclick = False
            Exit Sub
        End If

        Dim rER = New GBO.ER
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
        Else
            rER = rER.Read_ER(CheckDBNull(UltraGrid1.ActiveRow.Cells("Wvnr").Value, enumObjectType.IntType), CheckDBNull(UltraGrid1.ActiveRow.Cells("Posnr").Value, enumObjectType.IntType))
            If rER Is Nothing Then Exit Sub

            Dim rERArgs As ER_Args = New ER_Args(rER)
            Dim oParent As New FormWindow
            Dim aControl As New Er_DTL

            aControl.ER_DTL_show("", rERArgs, rER.ERprojektnr, rER.ERwvnr, "", "", "", Nothing)

            ' The window is placed at gMousePosX/Y, set from the mouse and passed through
            ' CalcWindowPos together with the control's size.
            gMousePosX = Control.MousePosition.X
            gMousePosY = Control.MousePosition.Y
            Call CalcWindowPos(aControl.Height, aControl.Width)

            oParent.Top = gMousePosY
            oParent.Left = gMousePosX
            oParent.StartPosition = FormStartPosition.Manual
            oParent.Controls.Add(aControl)
            oParent.Text = "   Ändern"
            If gSec = "1" Then oParent.Text = "   Anzeige"
            oParent.ShowDialog()
            oParent.Dispose()

            ' gCmdRC is a shared result that the dialog leaves behind; it is read only after
            ' ShowDialog returns.
            If gCmdRC = "ok" Then
                Ultragrid1_einlesen()
            End If

        End If

    End Sub
    ''' <summary>
    ''' Disposes the hosting parent, which closes this control along with it.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' F4 in the project or second-contract editor runs that editor's picker, as a button click
    ''' would; the key still goes on to base processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = Keys.F4 Then
            If xxxPJNR.Focused Then xxxPJNR_EditorButtonClick("", Nothing)
            If xxxWVNR2.Focused Then xxxWVNR2_EditorButtonClick("", Nothing)
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    ''' <summary>
    ''' The picker is read right after construction; a non-zero project number is written to the
    ''' active row's PJNR cell, so an active row must exist.
    ''' </summary>
    Private Sub xxxPJNR_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles xxxPJNR.EditorButtonClick
        gMousePosX = Control.MousePosition.X
        gMousePosY = Control.MousePosition.Y
        Dim PJSELForm = New Projekt_SEL_PJname_show
        If PJSELForm.ErgPJprojektnr <> 0 Then
            UltraGrid1.ActiveRow.Cells("PJNR").Value = PJSELForm.ErgPJprojektnr
        End If
    End Sub
    Private Sub xxxWVNR2_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles xxxWVNR2.EditorButtonClick
        gMousePosX = Control.MousePosition.X
        gMousePosY = Control.MousePosition.Y
        ' The contract picker is limited to nProjektnr; the chosen contract and its company fill
        ' Wvnr2 and Unternehmer.
        Dim WVSELForm = New Wvertrag_SEL_WVprojektnr_show(nProjektnr, "")

        If WVSELForm.ErgWVwvnr <> 0 Then
            UltraGrid1.ActiveRow.Cells("Wvnr2").Value = WVSELForm.ErgWVwvnr
            UltraGrid1.ActiveRow.Cells("Unternehmer").Value = WVSELForm.ErgWVsube
        End If
    End Sub
    Private Sub xxxMNGID_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles xxxMNGID.EditorButtonClick
        gMousePosX = Control.MousePosition.X
        gMousePosY = Control.MousePosition.Y
        ' The Mangel picker is limited to nProjektnr; a non-zero choice fills Mangelid.
        Dim MGSELForm = New Maengel_SEL_MNGid_show(nProjektnr)
        If MGSELForm.ErgMNGid <> 0 Then
            UltraGrid1.ActiveRow.Cells("Mangelid").Value = MGSELForm.ErgMNGid
        End If

    End Sub
    ''' <summary>
    ''' Dispatches by tool key; any exception in an action ends in a message box instead of leaving
    ''' the handler.
    ''' </summary>
    Private Sub Toolbar_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick


        Try
            Select Case e.Tool.Key
                Case "Löschen"
                    ' Delete does nothing without an active row or for an unsaved row (Id 0);
                    ' after confirmation it deletes by ERWid and reloads the grid from storage.
                    If UltraGrid1.ActiveRow Is Nothing Then
                    Else
                        If CheckDBNull(UltraGrid1.ActiveRow.Cells("Id").Value, enumObjectType.IntType) = 0 Then
                        Else
                            If MsgBox("Datensatz löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen") = vbNo Then
                            Else
                                Dim rER_VERR As New GBO.ER_VERR
                                rER_VERR.ERWid = UltraGrid1.ActiveRow.Cells("Id").Value
                                rER_VERR.Delete_ER_VERR(rER_VERR)
                                Try
                                    dT.Rows.RemoveAt(UltraGrid1.ActiveRow.ListIndex)
                                Catch ex As Exception
                                End Try
                                Call Ultragrid1_einlesen()

                            End If
                        End If
                    End If
                Case "Ändern"

                    ' Only security level "2" may open the detail window through this tool.
                    If gSec <> "2" Then
                        MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ER")
                        Exit Sub
                    End If

                    Call UltraGrid1_DoubleClickRow(Nothing, Nothing)

                ' Proposes Weiterverrechnung.xlsx in the user temp folder and adds ".xlsx" when
                ' missing, so "Liste" becomes "Liste.xlsx". It exports in Excel 2007 format and
                ' opens the file only if it exists afterwards.
                Case "Export"
                    Me.SaveFileDialog1.InitialDirectory = gUserApplPath & "\temp"
                    Me.SaveFileDialog1.FileName = gUserApplPath & "\temp\Weiterverrechnung.xlsx"
                    If Me.SaveFileDialog1.ShowDialog = DialogResult.OK Then
                        If SaveFileDialog1.FileName = Nothing Then Exit Sub
                        If Not SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then
                            SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"

                        End If
                        Call UltraGridExcelExporter1.Export(UltraGrid1, Me.SaveFileDialog1.FileName, WorkbookFormat.Excel2007)
                        If Not FileExists(Me.SaveFileDialog1.FileName) Then Exit Sub
                        P_OpenFile(Me.SaveFileDialog1.FileName, "VIEW")
                    End If

                Case "Umbuchen"
                    If UltraGrid1.ActiveRow Is Nothing Then
                        MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Else
                        Dim rER As New GBO.ER

                        rER = rER.Read_ER(CheckDBNull(UltraGrid1.ActiveRow.Cells("Wvnr").Value, enumObjectType.IntType),
                                          CheckDBNull(UltraGrid1.ActiveRow.Cells("Posnr").Value, enumObjectType.IntType))
                        ' Umbuchen is allowed only when the record read has ERwvnr 0; the grid
                        ' reloads when the dialog leaves gCmdRC as "ok".
                        If rER.ERwvnr <> 0 Then
                            MsgBox("Umbuchen/Kopieren ist nur für Eingangsrechnungen" & vbNewLine _
                                   & "ohne Werkvertrag möglich.", MsgBoxStyle.Critical, "Fehler in ToolBar")
                            Exit Sub
                        End If
                        Dim umbuchen = New ER_umbuchen_show(rER)
                        If gCmdRC = "ok" Then
                            Call Ultragrid1_einlesen()
                        End If
                        Exit Sub


                    End If
                Case "Senden_PDF"
                    If UltraGrid1.ActiveRow Is Nothing Then
                        MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Else
                        ' "PDF" and "ORIG" are passed on to GFdok2Mail as the document format.
                        Call Send_Document("PDF")
                        Exit Sub
                    End If
                Case "Senden_WORD"
                    If UltraGrid1.ActiveRow Is Nothing Then
                        MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Else
                        Call Send_Document("ORIG")
                        Exit Sub
                    End If

                Case "Toolbar anzeigen"
                    ' Shows the toolbar control and its "Toolbar" band again.
                    Me.Toolbar.Visible = True
                    Me.Toolbar.Toolbars("Toolbar").Visible = True

                    Exit Sub

                Case "Spalten"
                    Call ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
            End Select
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in ToolBar")
        End Try
    End Sub

    ''' <summary>
    ''' Any exported cell whose text is exactly "False" becomes blank and "True" becomes "x"; this
    ''' applies to text cells holding those words, not only to booleans.
    ''' </summary>
    Private Sub UltraGridExcelExporter1_CellExported(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported
        '//Change the 'False' string of boolean cells to blank.
        If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value IsNot Nothing Then
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "False" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = ""
            End If
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "True" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "x"
            End If
        End If
    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Copies the grid's .NET format string as the Excel number format for each column.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' With the invariant culture, number and date formats in the workbook do not follow the
        ' machine's regional settings.
        e.Workbook.Culture = Globalization.CultureInfo.InvariantCulture
    End Sub

    ''' <summary>
    ''' Mails the stored documents of the active row's record. It stops when CHeckOutlook(False) is
    ''' false or when the record cannot be read. GFdok2Mail receives the list and returns it, so
    ''' documents from both store IDs build up in aDokument. With none found, the user only sees a
    ''' notice. Otherwise the mail control opens modally, with the subject "Rechnung " plus _ADsube.
    ''' </summary>
    Private Sub Send_Document(nFormat As String)
        Dim aLeer As New ArrayList
        Dim aDokument As New ArrayList

        If Not CHeckOutlook(False) Then Exit Sub

        Dim rER = New GBO.ER
        rER = rER.Read_ER(CheckDBNull(UltraGrid1.ActiveRow.Cells("Wvnr").Value, enumObjectType.IntType),
                          CheckDBNull(UltraGrid1.ActiveRow.Cells("Posnr").Value, enumObjectType.IntType))
        If rER Is Nothing Then Exit Sub

        If rER.ERstoreid <> 0 Then aDokument = GFdok2Mail(rER.ERstoreid, nFormat, aDokument, True, "")
        If rER.ERstoreid2 <> 0 Then aDokument = GFdok2Mail(rER.ERstoreid2, nFormat, aDokument, True, "")

        If aDokument.Count = 0 Then
            MsgBox("Keine Dokumente für Versand vorhanden", MsgBoxStyle.Information, "Eingangsrechnung senden")
        Else
            Dim oParent As New FormWindow
            Dim aControl As New eMailversand

            oParent.BringToFront()

            Call aControl.eMailversand_show(Me, "MAILWL", rER.ERprojektnr, aLeer, Nothing, aDokument,
                                            "Rechnung " & rER._ADsube, "MG:0",
                                            "", Nothing, 0, "", Nothing)

            oParent.Controls.Add(aControl)

            oParent.Text = "   Mailversand"
            oParent.BringToFront()
            oParent.ShowDialog()
            oParent.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Splits xReSumme across the rows that have a second contract, in proportion to each
    ''' contract's WVvs_netto + WVnt_netto. The first pass sums these and stores each row's value in
    ''' Vertragssumme. The second pass writes the rounded shares and saves them. For example,
    ''' contract values of 30,000 and 10,000 split 2,000 into 1,500.00 and 500.00.
    ''' </summary>
    Private Sub cmdAliquot_Click(sender As Object, e As EventArgs) Handles cmdAliquot.Click
        Dim x As Long
        Dim rW = New GBO.WVERTRAG
        Dim xWVsumme As Double
        If xReSumme = 0 Then
            MsgBox("Rechnungsbetrag wurde nicht eingegeben.")
            Exit Sub
        End If

        For x = 0 To UltraGrid1.Rows.Count - 1
            If CheckDBNull(UltraGrid1.Rows(x).Cells("Wvnr2").Value, enumObjectType.IntType) <> 0 Then

                rW = rW.Read_WVERTRAG(CheckDBNull(UltraGrid1.Rows(x).Cells("Wvnr2").Value, enumObjectType.IntType))
                xWVsumme += rW.WVvs_netto + rW.WVnt_netto
                UltraGrid1.Rows(x).Cells("Vertragssumme").Value = rW.WVvs_netto + rW.WVnt_netto
            End If
        Next
        ' A total contract value of 0 would divide by zero, so nothing is changed.
        If xWVsumme = 0 Then
            Exit Sub
        End If
        For x = 0 To UltraGrid1.Rows.Count - 1
            If CheckDBNull(UltraGrid1.Rows(x).Cells("Wvnr2").Value, enumObjectType.IntType) <> 0 Then
                ' Each share is rounded on its own, so three equal contracts splitting 100 get
                ' 33.33 each, 99.99 in total.
                UltraGrid1.Rows(x).Cells("Netto").Value = MathRound(UltraGrid1.Rows(x).Cells("Vertragssumme").Value / xWVsumme * xReSumme, 2)
                Dim rWV_VERR = New GBO.ER_VERR
                rWV_VERR = rWV_VERR.Read_ER_VERR(CheckDBNull(UltraGrid1.Rows(x).Cells("Id").Value, enumObjectType.IntType))
                With rWV_VERR
                    .ERWnetto = CheckDBNull(UltraGrid1.Rows(x).Cells("Netto").Value, enumObjectType.DcmType)
                    .Update_ER_VERR(rWV_VERR)
                End With
            End If
        Next
        ' The reload replaces the grid rows with stored values; Vertragssumme is not filled by
        ' Ultragrid1_einlesen, so it is empty again afterwards.
        Call Ultragrid1_einlesen()
        Exit Sub
    End Sub
End Class
