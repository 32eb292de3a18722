Imports VELLENIA.syKonstanten

''' <summary>
''' Gemeinsamer Rahmen einfacher Listen (Adressen, Projekte, Geschäftsfälle, Projektdokumente
''' u. a.): Kopf mit Suchfeld, Tabelle, Symbolleiste. Neu, Ändern, Löschen, Suchen,
''' Export, Spalten, Filter löschen und Aktualisieren wertet der Rahmen aus; die Liste liefert
''' ihre Zeilen in Laden und handelt in Neu, Ändern, Löschen und Zeile_aktiviert.
''' </summary>
Public Class Liste_Basis
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Holds the last result of Laden and is the grid's data source. Liste_laden replaces it on
    ''' each reload, and a failing Laden leaves the previous table in place.
    ''' </summary>
    Protected dT As New DataTable
    ''' <summary>
    ''' Berechtigt lets Neu and Löschen run only while this is "2", so a subclass can block both by
    ''' setting any other value.
    ''' </summary>
    Protected gSec As String = "2"
    ''' <summary>
    ''' True while Liste_laden rebinds the grid, so AfterRowActivate does not call Zeile_aktiviert
    ''' for rows activated during binding.
    ''' </summary>
    Private lLaden As Boolean

    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblSUBE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBE As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        ' This default set has no "Suchen" button. Each key becomes a button whose click reaches
        ' Toolbar_ToolClick.
        Me.New(New String() {"Neu", "Ändern", "Löschen", "Export", "Spalten", "Filter löschen", "Aktualisieren"})
    End Sub

    ''' <summary>
    ''' Subclasses pass their own tool keys here. A key that Toolbar_ToolClick does not know is
    ''' handed to Werkzeug.
    ''' </summary>
    Protected Sub New(ByVal nWerkzeuge() As String)
        MyBase.New()
        InitializeComponent(nWerkzeuge)
    End Sub

    Private Sub InitializeComponent(ByVal nWerkzeuge() As String)
        Me.components = New System.ComponentModel.Container()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblSUBE = New Infragistics.Win.Misc.UltraLabel
        Me.txtSUBE = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Toolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Dim UltraToolbar1 As New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Me.SuspendLayout()
        Me.lblSUBE.Location = New System.Drawing.Point(8, 8)
        Me.lblSUBE.Size = New System.Drawing.Size(70, 20)
        Me.lblSUBE.Text = "Suche"
        Me.txtSUBE.Location = New System.Drawing.Point(80, 6)
        Me.txtSUBE.Size = New System.Drawing.Size(220, 21)
        Me.txtSUBE.Name = "txtSUBE"
        Me.grpHeader.Controls.Add(Me.lblSUBE)
        Me.grpHeader.Controls.Add(Me.txtSUBE)
        Me.grpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpHeader.Size = New System.Drawing.Size(800, 34)
        Me.grpHeader.Name = "grpHeader"
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Toolbar.DockWithinContainer = Me
        Me.Toolbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        Dim tools As New List(Of Infragistics.Win.UltraWinToolbars.ToolBase)
        Dim inst As New List(Of Infragistics.Win.UltraWinToolbars.ToolBase)
        For Each k As String In nWerkzeuge
            Dim t As New Infragistics.Win.UltraWinToolbars.ButtonTool(k)
            t.SharedPropsInternal.Caption = k
            tools.Add(t)
            inst.Add(New Infragistics.Win.UltraWinToolbars.ButtonTool(k))
        Next
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(inst.ToArray())
        UltraToolbar1.Text = "Toolbar"
        Me.Toolbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.Toolbar.Tools.AddRange(tools.ToArray())
        Me._Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Toolbars_Dock_Area_Top.Name = "_Toolbars_Dock_Area_Top"
        Me._Toolbars_Dock_Area_Top.ToolbarsManager = Me.Toolbar
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.UltraGrid1)
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Top)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Size = New System.Drawing.Size(800, 500)
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>Die Zeilen der Liste zum Suchtext; Spalten, deren Name mit "_" beginnt, bleiben verborgen.</summary>
    Protected Overridable Function Laden(ByVal nSuche As String) As DataTable
        ' The base list returns an empty table, so nothing is shown until a subclass overrides
        ' Laden.
        Return New DataTable
    End Function

    Protected Overridable Sub Neu()
    End Sub

    Protected Overridable Sub Ändern(ByVal nRow As DataRow)
    End Sub

    Protected Overridable Sub Löschen(ByVal nRow As DataRow)
    End Sub

    Protected Overridable Sub Zeile_aktiviert(ByVal nRow As DataRow)
    End Sub

    ''' <summary>
    ''' Receives every tool key that Toolbar_ToolClick does not handle itself.
    ''' </summary>
    Protected Overridable Sub Werkzeug(ByVal nKey As String)
    End Sub

    ''' <summary>Lädt die Liste neu und wählt die Zeile, deren Spalte nSpalte den Wert nWert hat.</summary>
    Protected Sub Liste_laden(Optional ByVal nSpalte As String = "", Optional ByVal nWert As Object = Nothing)
        Try
            Me.Cursor = Cursors.WaitCursor
            lLaden = True
            dT = Laden(Trim(txtSUBE.Text))
            UltraGrid1.DataSource = dT
            For Each col As DataColumn In dT.Columns
                ' Hidden columns stay in the DataRow, so the hooks can still read values such as
                ' keys from them.
                If col.ColumnName.StartsWith("_") Then UltraGrid1.DisplayLayout.Bands(0).Columns(col.ColumnName).Hidden = True
            Next
            UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
            UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow
            grpHeader.Appearance = gAppBottom
            Dim ziel As Infragistics.Win.UltraWinGrid.UltraGridRow = Nothing
            If nSpalte <> "" Then
                For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid1.Rows
                    ' Both sides are compared as strings, so a number 5 and the text "5" match. A
                    ' name in nSpalte that is not a grid column throws and ends up in the Catch
                    ' below.
                    If Convert.ToString(r.Cells(nSpalte).Value) = Convert.ToString(nWert) Then ziel = r : Exit For
                Next
            End If
            ' With no match, or no column given, the first row is taken. An empty list leaves
            ' ActiveRow as Nothing and calls no hook.
            If ziel Is Nothing AndAlso UltraGrid1.Rows.Count > 0 Then ziel = UltraGrid1.Rows(0)
            UltraGrid1.ActiveRow = ziel
            ' Called directly because lLaden keeps the activation event from doing it.
            If ziel IsNot Nothing Then Zeile_aktiviert(Zeile(ziel))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler beim Laden der Liste", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Reset even after an error, so later row changes reach Zeile_aktiviert again.
            lLaden = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Values are bound in the order of nWerte, one for each question mark, on the shared
    ''' connection gCnn. Their types are taken from the values themselves.
    ''' </summary>
    Protected Shared Function Abfrage(ByVal nSql As String, ByVal ParamArray nWerte() As Object) As DataTable
        Dim dt As New DataTable
        Using cmd As New OleDb.OleDbCommand(nSql, gCnn)
            For Each w As Object In nWerte
                cmd.Parameters.AddWithValue("?", w)
            Next
            Using da As New OleDb.OleDbDataAdapter(cmd)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    Protected Shared Function Muster(ByVal nSuche As String) As String
        ' For example, "Mai" becomes "%Mai%". An empty search gives "%%", which matches every
        ' non-null value.
        Return "%" & nSuche & "%"
    End Function

    Private Shared Function Zeile(ByVal nRow As Infragistics.Win.UltraWinGrid.UltraGridRow) As DataRow
        ' Rows bound from a DataTable arrive as DataRowView. Any other list object gives Nothing.
        Dim v As DataRowView = TryCast(nRow.ListObject, DataRowView)
        Return If(v Is Nothing, Nothing, v.Row)
    End Function

    Protected Function Aktive_Zeile() As DataRow
        If UltraGrid1.ActiveRow Is Nothing Then
            ' Callers treat Nothing as "no action", so the message is the only feedback.
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Return Nothing
        End If
        Return Zeile(UltraGrid1.ActiveRow)
    End Function

    Private Function Berechtigt() As Boolean
        If gSec <> "2" Then MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung")
        Return gSec = "2"
    End Function

    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        Try
            gMousePosX = MousePosition.X
            gMousePosY = MousePosition.Y
            Dim r As DataRow
            Select Case e.Tool.Key
                Case "Neu"
                    If Berechtigt() Then Neu()
                Case "Ändern"
                    r = Aktive_Zeile()
                    If r IsNot Nothing Then Ändern(r)
                Case "Löschen"
                    r = Aktive_Zeile()
                    ' The conditions short-circuit, so the confirmation appears only when a row is
                    ' selected and the user has permission.
                    If r IsNot Nothing AndAlso Berechtigt() AndAlso MsgBox("Datensatz löschen?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Löschen") = MsgBoxResult.Yes Then Löschen(r)
                Case "Export"
                    SaveFileDialog1.Filter = "Excel-Datei (*.xlsx)|*.xlsx"
                    ' The default file name is the control's Name, so a list named X offers
                    ' "X.xlsx".
                    SaveFileDialog1.FileName = Me.Name & ".xlsx"
                    If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                        UltraGridExcelExporter1.Export(UltraGrid1, SaveFileDialog1.FileName)
                        ' The file is opened only when the export has actually written it.
                        If VELLENIA.syFunktionen.FileExists(SaveFileDialog1.FileName) Then VELLENIA.syFunktionen.P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                    End If
                Case "Spalten"
                    VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
                Case "Filter löschen"
                    UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
                Case "Suchen", "Aktualisieren"
                    ' Reloads with the current search text but without arguments, so the first row
                    ' is activated, not the one selected before.
                    Liste_laden()
                Case Else
                    Werkzeug(e.Tool.Key)
            End Select
        Catch ex As Exception
            ' Exceptions from Neu, Ändern, Löschen and Werkzeug end here and are shown with their
            ' full stack trace.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in ToolBar")
        End Try
    End Sub

    Private Sub UltraGrid1_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs) Handles UltraGrid1.AfterRowActivate
        If lLaden OrElse UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        Dim r As DataRow = Zeile(UltraGrid1.ActiveRow)
        If r IsNot Nothing Then Zeile_aktiviert(r)
    End Sub

    ''' <summary>
    ''' A double click calls Ändern just like the Ändern button, also without a permission check.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim r As DataRow = Zeile(e.Row)
        If r IsNot Nothing Then Ändern(r)
    End Sub

    Private Sub txtSUBE_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtSUBE.KeyDown
        ' Enter runs the same reload as "Suchen" and "Aktualisieren".
        If e.KeyCode = Keys.Enter Then Liste_laden()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components owns the toolbar manager created with it in InitializeComponent.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
