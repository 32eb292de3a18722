Imports GBO
Imports VELLENIA.syKonstanten

''' <summary>
''' Auswahl für den Export auf die Immobilienportale: oben die Portale (Codetabelle PORTALE) mit
''' Auswahl, unten die Einheiten der Internet-Projekte (PJweb, TOPweb) mit je einer Spalte P01, P02 ...
''' für das erste, zweite ... Portal; angehakt ist ein Portal, das für die Einheit im Portalprotokoll
''' (WWW_LOG) gewählt und nicht zum Löschen ("D") vermerkt ist. "Export" übergibt beide Tabellen an
''' Immo_Portale_Export.
''' </summary>
Public Class Immo_Portale
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents grdPortale As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents grdEinheiten As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    ''' <summary>
    ''' Portale_show sets this value. Einheiten_show and the column setup read it later, so
    ''' Portale_show must run first. Only "2" makes the checkboxes editable.
    ''' </summary>
    Dim gSec As String
    ''' <summary>
    ''' The row order of this table fixes the column numbering in dE: the first row becomes P01, the
    ''' second P02, and so on.
    ''' </summary>
    Dim dP As New DataTable
    ''' <summary>
    ''' This table holds one row per exported unit, with the hidden TOPS object in "rTOP" and one
    ''' Boolean column per portal. It is handed to the export together with dP.
    ''' </summary>
    Dim dE As New DataTable

    Public Sub New()
        MyBase.New()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.grdPortale = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.grdEinheiten = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Toolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(New System.ComponentModel.Container)
        Me._Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Dim UltraToolbar1 As New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim ButtonTool1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Me.SuspendLayout()
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        ' With horizontal orientation the distance is a height, so the portal grid starts 150
        ' pixels tall.
        Me.SplitContainer1.SplitterDistance = 150
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.grdPortale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPortale.Name = "grdPortale"
        Me.grdEinheiten.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdEinheiten.Name = "grdEinheiten"
        Me.grdEinheiten.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.SplitContainer1.Panel1.Controls.Add(Me.grdPortale)
        Me.SplitContainer1.Panel2.Controls.Add(Me.grdEinheiten)
        Me.Toolbar.DockWithinContainer = Me
        Me.Toolbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        ButtonTool1.SharedPropsInternal.Caption = "Export"
        ' The toolbar gets its own ButtonTool with the same key "Export" as the one registered in
        ' Tools. Toolbar_ToolClick matches on that key.
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")})
        UltraToolbar1.Text = "Toolbar"
        Me.Toolbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1})
        Me._Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Toolbars_Dock_Area_Top.Name = "_Toolbars_Dock_Area_Top"
        Me._Toolbars_Dock_Area_Top.ToolbarsManager = Me.Toolbar
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Top)
        Me.BackColor = System.Drawing.Color.White
        Me.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Size = New System.Drawing.Size(744, 494)
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>Die aktiven Portale in der Reihenfolge der Codetabelle, noch keines ausgewählt.</summary>
    Public Sub Portale_show()
        Try
            ' On "0" the method returns with dP left as it was, and Einheiten_show then exits on
            ' the same value.
            gSec = A_BO.GetSecurity(gWinUser, "USRberportal")
            If gSec = "0" Then Exit Sub
            dP = New DataTable
            dP.Columns.Add("Auswahl", GetType(Boolean))
            dP.Columns.Add("Bezeichnung", GetType(String))
            dP.Columns.Add("Index", GetType(String))
            dP.Columns.Add("Übertragungsart", GetType(String))
            Dim lPortale As New CODE_POSListe
            lPortale.Load_CODE_POS_Liste("", "WHERE CTPcodename = 'PORTALE' AND COALESCE(CTPloek, '') <> '*' ORDER BY CTPsort, CTPindex")
            For i As Integer = 1 To lPortale.Count_CODE_POS
                Dim p As New Immo_Portale_ExportParms(lPortale.Get_CODE_POS(i))
                ' A portal name on two lines shows as one, so "A" CRLF "B" becomes "A / B". The
                ' Index is the key later matched against WLportal in WWW_LOG.
                dP.Rows.Add(False, p.Portal2z.Replace(vbCrLf, " / "), p.Index, p.TeilVoll)
            Next
            grdPortale.DataSource = dP
            For Each col As Infragistics.Win.UltraWinGrid.UltraGridColumn In grdPortale.DisplayLayout.Bands(0).Columns
                ' Only the "Auswahl" column, and only with gSec "2", stays editable. With gSec
                ' "1", gSec <> "2" is true, so every column, Auswahl included, becomes read-only.
                If col.Key <> "Auswahl" Or gSec <> "2" Then col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            Next
            grdPortale.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in Portale_show", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>Die Einheiten der Internet-Projekte; je Portal aus Portale_show eine Spalte Pnn.</summary>
    Public Sub Einheiten_show()
        Try
            If gSec = "0" Then Exit Sub
            Dim gewählt As New HashSet(Of String)
            ' Each chosen portal for a unit is stored as "project|unit|portal index", for example
            ' "12|3|05". Log rows with action 'D' count as not chosen.
            Using cmd As New OleDb.OleDbCommand("SELECT WLprojektnr, WLeinheitennr, WLportal FROM WWW_LOG WHERE COALESCE(WLaktion, '') <> 'D'", gCnn)
                Using rd As OleDb.OleDbDataReader = cmd.ExecuteReader()
                    While rd.Read()
                        gewählt.Add(rd(0).ToString & "|" & rd(1).ToString & "|" & rd(2).ToString)
                    End While
                End Using
            End Using

            dE = New DataTable
            Using da As New OleDb.OleDbDataAdapter("SELECT T.TOPprojektnr AS Projekt, P.PJname AS Projektbezeichnung, T.TOPeinheitennr AS Einheit, T.TOPbezeichnung AS Bezeichnung" &
                                                   " FROM TOPS T INNER JOIN PROJEKT P ON P.PJprojektnr = T.TOPprojektnr" &
                                                   " WHERE P.PJweb <> 0 AND COALESCE(P.PJprojektart, '') <> 'M' AND T.TOPweb <> 0 AND COALESCE(T.TOPloek, '') <> '*'" &
                                                   " ORDER BY T.TOPprojektnr, T.TOPeinheitennr", gCnn)
                da.Fill(dE)
            End Using
            ' Der Export liest jede Einheit aus der Spalte "rTOP".
            dE.Columns.Add("rTOP", GetType(TOPS))
            For Each r As DataRow In dE.Rows
                ' This makes one database read per unit, so the export receives a complete TOPS
                ' object for each row.
                r("rTOP") = New TOPS().Read_TOPS(r("Projekt"), r("Einheit").ToString, "")
            Next
            For n As Integer = 1 To dP.Rows.Count
                ' The two-digit format gives 1 → "P01" and 12 → "P12". This is the same name built
                ' in the loops below.
                dE.Columns.Add("P" & n.ToString("00"), GetType(Boolean))
            Next
            For Each r As DataRow In dE.Rows
                For n As Integer = 1 To dP.Rows.Count
                    ' Column Pn belongs to dP row n-1. Unit 3 of project 12 is ticked under P02
                    ' when the set holds "12|3|" plus the second portal's Index.
                    r("P" & n.ToString("00")) = gewählt.Contains(r("Projekt").ToString & "|" & r("Einheit").ToString & "|" & dP.Rows(n - 1)("Index").ToString)
                Next
            Next

            grdEinheiten.DataSource = dE
            For Each col As Infragistics.Win.UltraWinGrid.UltraGridColumn In grdEinheiten.DisplayLayout.Bands(0).Columns
                ' Every column is locked first. The loop below unlocks only the portal columns,
                ' and only for gSec "2".
                col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            Next
            ' This column holds an object for the export, not a value to display.
            grdEinheiten.DisplayLayout.Bands(0).Columns("rTOP").Hidden = True
            For n As Integer = 1 To dP.Rows.Count
                With grdEinheiten.DisplayLayout.Bands(0).Columns("P" & n.ToString("00"))
                    .Header.Caption = dP.Rows(n - 1)("Bezeichnung").ToString
                    If gSec = "2" Then .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                End With
            Next
            grdEinheiten.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in Einheiten_show", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>Nimmt die Auswahl aller Portale zurück.</summary>
    Public Sub Portale_deselect()
        For Each r As DataRow In dP.Rows
            r("Auswahl") = False
        Next
        ' Clearing ActiveRow removes the grid's current-row highlight as well.
        grdPortale.ActiveRow = Nothing
    End Sub

    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Export"
                    ' UpdateData commits a checkbox still in edit mode into dP and dE, so the
                    ' export sees the latest state.
                    grdPortale.UpdateData()
                    grdEinheiten.UpdateData()
                    Dim frm As New Immo_Portale_Export
                    frm.Immo_Portale_Export_Load(dP, dE)
                    frm.ShowDialog()
                    frm.Dispose()
                    ' This rebuilds dE from WWW_LOG as it stands after the export. Any ticks that
                    ' were changed but not exported are discarded.
                    Einheiten_show()
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler beim Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
