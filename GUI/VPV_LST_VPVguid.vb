Imports VELLENIA.syKonstanten

''' <summary>
''' Die Werte der Verbraucherpreisindizes (Tabelle VPV: Index, Monat, Wert), nach denen die
''' Mieten indexiert werden. Zeilen werden in der Liste erfasst, geändert und gelöscht und mit
''' Speichern geschrieben.
''' </summary>
Public Class VPV_LST_VPVguid
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The table bound to the grid. cmdOK_Click reads its row states, so it must stay the same
    ''' table that VPV_LST_VPVguid_show bound.
    ''' </summary>
    Private dT As New DataTable
    Private gSec As String

    Friend WithEvents Ultragrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdDelete As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.Ultragrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdDelete = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me.SuspendLayout()
        Me.Ultragrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ultragrid1.Name = "Ultragrid1"
        Me.Ultragrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.grpBottom.Controls.Add(Me.cmdDelete)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(460, 44)
        Me.cmdDelete.Location = New System.Drawing.Point(8, 10)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(100, 26)
        Me.cmdDelete.Text = "Löschen"
        Me.cmdOK.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(244, 10)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(100, 26)
        Me.cmdOK.Text = "Speichern"
        Me.cmdExit.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cmdExit.Location = New System.Drawing.Point(352, 10)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(100, 26)
        Me.cmdExit.Text = "Schließen"
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Ultragrid1)
        Me.Controls.Add(Me.grpBottom)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Name = "VPV_LST_VPVguid"
        Me.Size = New System.Drawing.Size(460, 420)
        Me.ResumeLayout(False)
    End Sub

    Public Sub VPV_LST_VPVguid_show()
        Try
            gSec = GBO.A_BO.GetSecurity(gWinUser, "mietverwaltung")
            dT = New DataTable
            ' Rows are sorted by index, then by month with the newest first.
            Using da As New OleDb.OleDbDataAdapter("SELECT VPVvpi AS [Index], VPVmonat AS Monat, VPVwert AS Wert FROM VPV ORDER BY VPVvpi, VPVmonat DESC", gCnn)
                da.Fill(dT)
            End Using
            ' Marks every loaded row as unchanged, so cmdOK_Click later sees only the user's edits
            ' as added, modified or deleted rows.
            dT.AcceptChanges()
            Ultragrid1.DataSource = dT
            Ultragrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
            grpBottom.Appearance = gAppBottom
            ' Only level "2" may edit. Any other value makes the grid read-only and disables
            ' saving and deleting.
            If gSec <> "2" Then
                Ultragrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
                Ultragrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
                cmdOK.Enabled = False
                cmdDelete.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in VPV_LST_VPVguid_show", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDelete.Click
        If Ultragrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Löschen")
            Exit Sub
        End If
        ' This only marks the row as deleted. The database row is removed when Speichern runs.
        CType(Ultragrid1.ActiveRow.ListObject, DataRowView).Row.Delete()
    End Sub

    ''' <summary>
    ''' Schreibt die gelöschten, geänderten und neuen Zeilen (je Index und Monat eine Zeile).
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
        Try
            ' Commits a cell still being edited into dT before the row states are read.
            Ultragrid1.UpdateData()
            For Each r As DataRow In dT.Rows
                Select Case r.RowState
                    Case DataRowState.Deleted, DataRowState.Modified
                        ' A changed row is stored as a delete of its original key plus an insert,
                        ' so editing Index or Monat moves the row. Deleted rows only have their
                        ' original values.
                        Ausführen("DELETE FROM VPV WHERE VPVvpi = ? AND VPVmonat = ?", r("Index", DataRowVersion.Original), r("Monat", DataRowVersion.Original))
                End Select
                Select Case r.RowState
                    Case DataRowState.Added, DataRowState.Modified
                        ' A modified row whose Index or Monat was cleared is therefore only
                        ' deleted.
                        If IsDBNull(r("Index")) OrElse IsDBNull(r("Monat")) Then Continue For
                        Dim monat As Date = CDate(r("Monat"))
                        ' The month is moved to the first day, so 17.03.2024 becomes 01.03.2024.
                        ' An empty Wert is stored as 0.
                        Ausführen("INSERT INTO VPV (VPVvpi, VPVmonat, VPVwert) VALUES (?, ?, ?)", r("Index"), New Date(monat.Year, monat.Month, 1), If(IsDBNull(r("Wert")), 0D, r("Wert")))
                End Select
            Next
            gCmdRC = "ok"
            ' Reloading rebuilds dT from the database, which resets all row states.
            VPV_LST_VPVguid_show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler beim Speichern der Indizes", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExit.Click
        gCmdRC = "exit"
        ' The window is closed only when the control sits directly on a Form.
        If TypeOf Me.Parent Is Form Then Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' OleDb parameters are positional. Each "?" takes the next value of nWerte, so the values must
    ''' be passed in SQL order.
    ''' </summary>
    Private Shared Sub Ausführen(ByVal nSql As String, ByVal ParamArray nWerte() As Object)
        Using cmd As New OleDb.OleDbCommand(nSql, gCnn)
            For Each w As Object In nWerte
                cmd.Parameters.AddWithValue("?", w)
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub
End Class
