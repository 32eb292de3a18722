Imports VELLENIA.syKonstanten

''' <summary>
''' Gemeinsamer Rahmen der Auswahllisten (_SEL_ und _SLM_): Suchfeld, Liste und die Knöpfe
''' Auswählen und Abbrechen. Die Liste selbst liefert ihre Zeilen in Laden und übernimmt jede
''' gewählte Zeile in Übernehmen.
''' </summary>
Public Class Auswahl_Basis
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Outcome of the selection: "ok" after a completed selection, "exit" after Abbrechen. It stays
    ''' unchanged when Fertig returns False or Übernehmen throws.
    ''' </summary>
    Public ErgButton As String = ""
    ''' <summary>
    ''' Holds the table from the last Laden call and is replaced, not merged, on every reload.
    ''' </summary>
    Protected dT As New DataTable
    ' Mehrfachauswahl (_SLM_): jede markierte Zeile wird übernommen
    Protected lMehrfach As Boolean
    ' Die Auswahl bleibt nach der Übernahme offen (weitere Dokumente für die Anhänge)
    Protected lOffen As Boolean

    Friend WithEvents lblSuche As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSuche As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Ultragrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdSelect As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblSuche = New Infragistics.Win.Misc.UltraLabel
        Me.txtSuche = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Ultragrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdSelect = New Infragistics.Win.Misc.UltraButton
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me.SuspendLayout()
        '
        'lblSuche
        '
        Me.lblSuche.Location = New System.Drawing.Point(8, 11)
        Me.lblSuche.Name = "lblSuche"
        Me.lblSuche.Size = New System.Drawing.Size(60, 18)
        Me.lblSuche.Text = "Suche"
        '
        'txtSuche
        '
        Me.txtSuche.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtSuche.Location = New System.Drawing.Point(72, 8)
        Me.txtSuche.Name = "txtSuche"
        Me.txtSuche.Size = New System.Drawing.Size(520, 21)
        Me.txtSuche.TabIndex = 0
        '
        'Ultragrid1
        '
        Me.Ultragrid1.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Ultragrid1.Location = New System.Drawing.Point(8, 36)
        Me.Ultragrid1.Name = "Ultragrid1"
        Me.Ultragrid1.Size = New System.Drawing.Size(584, 300)
        Me.Ultragrid1.TabIndex = 1
        Me.Ultragrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.Ultragrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        '
        'grpBottom
        '
        Me.grpBottom.Controls.Add(Me.cmdSelect)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(600, 44)
        '
        'cmdSelect
        '
        Me.cmdSelect.Location = New System.Drawing.Point(8, 10)
        Me.cmdSelect.Name = "cmdSelect"
        Me.cmdSelect.Size = New System.Drawing.Size(100, 26)
        Me.cmdSelect.TabIndex = 2
        Me.cmdSelect.Text = "Auswählen"
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cmdExit.Location = New System.Drawing.Point(492, 10)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(100, 26)
        Me.cmdExit.TabIndex = 3
        Me.cmdExit.Text = "Abbrechen"
        '
        'Auswahl_Basis
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.lblSuche)
        Me.Controls.Add(Me.txtSuche)
        Me.Controls.Add(Me.Ultragrid1)
        Me.Controls.Add(Me.grpBottom)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Name = "Auswahl_Basis"
        Me.Size = New System.Drawing.Size(600, 384)
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Die Zeilen der Liste zum Suchtext; Spalten, deren Name mit "_" beginnt, bleiben verborgen.
    ''' </summary>
    Protected Overridable Function Laden(ByVal nSuche As String) As DataTable
        ' The base version returns an empty table, so a derived list that does not override Laden
        ' shows no rows.
        Return New DataTable
    End Function

    ''' <summary>
    ''' Übernimmt eine gewählte Zeile in die Erg-Felder (bei Mehrfachauswahl einmal je Zeile).
    ''' </summary>
    Protected Overridable Sub Übernehmen(ByVal nRow As DataRow)
    End Sub

    ''' <summary>
    ''' Nach der Übernahme aller gewählten Zeilen; False lässt die Auswahl offen (z.B. zu viele Zeilen).
    ''' </summary>
    Protected Overridable Function Fertig(ByVal nRows As List(Of DataRow)) As Boolean
        ' The default accepts every selection, so Select_Record sets "ok" and closes unless lOffen
        ' is set.
        Return True
    End Function

    Protected Sub Anzeigen(ByVal nSuche As String)
        ' The text is set before loading because Liste_laden reads its search value from txtSuche.
        txtSuche.Text = nSuche
        Liste_laden()
    End Sub

    Protected Sub Liste_laden()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Surrounding blanks are trimmed, so a search of "  " reaches Laden as "".
            dT = Laden(Trim(txtSuche.Text))
            Ultragrid1.DataSource = dT
            For Each col As DataColumn In dT.Columns
                ' Columns are hidden only after DataSource is set, because the grid band holds
                ' columns only once it is bound.
                If col.ColumnName.StartsWith("_") Then Ultragrid1.DisplayLayout.Bands(0).Columns(col.ColumnName).Hidden = True
            Next
            ' Extended row selection is only ever switched on here, never back off.
            If lMehrfach Then Ultragrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            Ultragrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
            Ultragrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow
            grpBottom.Appearance = gAppBottom
            ' Activating the first row lets Enter or Auswählen work without a click, since
            ' Select_Record falls back to ActiveRow.
            If Ultragrid1.Rows.Count > 0 Then Ultragrid1.ActiveRow = Ultragrid1.Rows(0)
        Catch ex As Exception
            ' A failed load is only reported. The Finally block still restores the cursor.
            MessageBox.Show(ex.Message, "Fehler beim Laden der Liste", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Liest eine Liste aus der Datenbank der Firma; die Werte gehen als ?-Parameter mit.
    ''' </summary>
    Protected Shared Function Abfrage(ByVal nSql As String, ByVal ParamArray nWerte() As Object) As DataTable
        Dim dt As New DataTable
        ' gCmdRC is not involved here. The command runs on the shared gCnn connection, and OleDb
        ' binds parameters by position, not by the name "?", so nWerte must follow the order of
        ' the ? marks in nSql.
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

    ''' <summary>
    ''' Suchtext als LIKE-Muster: "" findet alles.
    ''' </summary>
    Protected Shared Function Muster(ByVal nSuche As String) As String
        ' The search text is not escaped, so a % or _ inside it also acts as a LIKE wildcard.
        Return "%" & nSuche & "%"
    End Function

    Protected Shared Function Text(ByVal nWert As Object) As String
        ' Nothing and DBNull both become "", which lets Markieren compare grid cells and value
        ' rows without null checks.
        If nWert Is Nothing OrElse IsDBNull(nWert) Then Return ""
        Return CStr(nWert)
    End Function

    Protected Shared Function Zahl(ByVal nWert As Object) As Long
        ' Nothing and DBNull become 0. Any other value must convert to Long, or CLng throws.
        If nWert Is Nothing OrElse IsDBNull(nWert) Then Return 0
        Return CLng(nWert)
    End Function

    ''' <summary>
    ''' Markiert die Zeilen, deren Spalte nSpalte einen Wert aus der ersten Spalte von nWerte hält.
    ''' </summary>
    Protected Sub Markieren(ByVal nSpalte As String, ByVal nWerte As DataTable)
        ' A missing table, or one without columns, leaves the selection unchanged. Otherwise every
        ' grid row is compared with every value row, as text.
        If nWerte Is Nothing OrElse nWerte.Columns.Count = 0 Then Exit Sub
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In Ultragrid1.Rows
            For Each w As DataRow In nWerte.Rows
                ' Matching rows are only added to the selection. Rows that were already selected
                ' stay selected.
                If Text(r.Cells(nSpalte).Value) = Text(w(0)) Then r.Selected = True
            Next
        Next
    End Sub

    Private Sub txtSuche_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSuche.KeyDown
        ' Enter in the search box reloads the list with the new text.
        If e.KeyCode = Keys.Enter Then Liste_laden()
    End Sub

    Private Sub Ultragrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Ultragrid1.DoubleClickRow
        Select_Record()
    End Sub

    Private Sub Ultragrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Ultragrid1.KeyDown
        If e.KeyCode = Keys.Enter Then Select_Record()
    End Sub

    Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect.Click
        Select_Record()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Both the local result and the global gCmdRC are set to "exit" before the window closes.
        ErgButton = "exit"
        gCmdRC = "exit"
        Schließen()
    End Sub

    Protected Sub Select_Record()
        ' In multi-select mode the selected rows are collected. If none are selected, or in single
        ' mode, the active row is used instead.
        Dim rows As New List(Of DataRow)
        If lMehrfach Then
            For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In Ultragrid1.Selected.Rows
                rows.Add(CType(r.ListObject, DataRowView).Row)
            Next
        End If
        If rows.Count = 0 AndAlso Ultragrid1.ActiveRow IsNot Nothing Then rows.Add(CType(Ultragrid1.ActiveRow.ListObject, DataRowView).Row)
        If rows.Count = 0 Then
            ' With neither a selection nor an active row there is nothing to take over, so the
            ' method stops here.
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Select_Record")
            Exit Sub
        End If
        Try
            ' Übernehmen runs once per row in the order collected. If one throws, the rows already
            ' handled stay applied, and the Catch leaves the selection open without "ok".
            For Each r As DataRow In rows
                Übernehmen(r)
            Next
            ' Fertig returning False keeps the window open and leaves ErgButton and gCmdRC as they
            ' were.
            If Not Fertig(rows) Then Exit Sub
            ErgButton = "ok"
            gCmdRC = "ok"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler bei der Auswahl", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' With lOffen set, "ok" is recorded but the control stays open for a further selection.
        If Not lOffen Then Schließen()
    End Sub

    ' Im eigenen Fenster schließt die Auswahl das Fenster; eingebettet (Verteiler) bleibt sie offen.
    Private Sub Schließen()
        ' Only a Form as the direct parent is disposed; an embedding container is left alone.
        If TypeOf Me.Parent Is Form Then Me.Parent.Dispose()
    End Sub
End Class
