' Handles tab, grid and toolbar events of a user control for a record keyed by project number,
' lot, group and number, with the lot held in the shared field uBaulos. Switching to the
' "Zusatzdaten" tab requires group and number, then shows the attachments for that key. The
' Fertigstellung grid is filled from lGFS into dt, newest date first. Each edited row is checked,
' its date moved to the first of its month, inserted or updated, and the grid reloaded. The
' toolbar deletes the active row's entry by position, and another event refreshes the cost fields.
Imports GBO
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten
Imports Infragistics.Win.UltraWinTabControl

Partial Public Class GEWERKE_DTL
    Inherits System.Windows.Forms.UserControl

#Region "TabControl - Geschäftsgang"
    Private Sub TabControl_SelectedTabChanged(ByVal sender As System.Object, ByVal e As SelectedTabChangedEventArgs) Handles TabControl.SelectedTabChanged
        If e.Tab.Text = "Zusatzdaten" Then
            If txtGEWbaulos.SelectedItem IsNot Nothing Then
                uBaulos = txtGEWbaulos.SelectedItem.DataValue
            Else
                uBaulos = Nothing
            End If
            ' The attachment key joins lot, group and number with "|": lot "A", group "G1", number
            ' "5" gives "A|G1|5". A lot of Nothing concatenates as empty, giving "|G1|5".
            Me.Dokument_Anhänge.Dokument_Anhänge_show("GW", txtGEWprojektnr.Value, 0, uBaulos & "|" & txtGEWgewgruppe.SelectedItem.DataValue & "|" & txtGEWgewerknr.Value)
        End If
    End Sub
    Private Sub TabControl_SelectedTabChanging(ByVal sender As System.Object, ByVal e As SelectedTabChangingEventArgs) Handles TabControl.SelectedTabChanging
        ' Cancelling keeps the current tab, so the attachment lookup in SelectedTabChanged only
        ' runs with a group selected and a number entered.
        If e.Tab.Text = "Zusatzdaten" AndAlso (txtGEWgewgruppe.SelectedItem Is Nothing Or txtGEWgewerknr.Text.Length = 0) Then
            MsgBox("Gwerkgruppe und Gewerknummer müssen eingegeben werden")
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' After the percentage is edited, the value-changed handlers of the dependent amount fields
    ''' are run again so they pick up the new rate.
    ''' </summary>
    Private Sub txtGEWustproz_AfterExitEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGEWustproz.AfterExitEditMode
        txtGEWka_netto_ValueChanged(sender, e)
        txtGEWps_netto_ValueChanged(sender, e)
        txtGEWks_netto_ValueChanged(sender, e)
        txtGEWaufschlag_ValueChanged(sender, e)
        txtGEWsolldb_ValueChanged(sender, e)
    End Sub


#End Region

#Region "TabControl - Fertigstellung"
    Private Sub Fertigstellung_einlesen()
        ' Clear removes rows but keeps columns, so the three columns are added only on the first
        ' call.
        dt.Clear()
        If dt.Columns.Count = 0 Then
            dt.Columns.Add("KZneu", GetType(System.String))
            dt.Columns.Add("Datum", GetType(System.DateTime))
            dt.Columns.Add("Prozent", GetType(System.Decimal))
        End If
        ' Text values have single quotes doubled before being placed in the WHERE clause, while
        ' the project number goes in unquoted. Sorting by date descending fixes the row order that
        ' delete relies on.
        lGFS.Load_GEWFST_Liste("", "WHERE GFSprojektnr = " & txtGEWprojektnr.Value & " AND GFSbaulos = '" & Replace(uBaulos & "", "'", "''") & "'" & " AND GFSgewgruppe = '" & Replace(txtGEWgewgruppe.Value & "", "'", "''") & "'" & " AND GFSgewerknr = '" & Replace(txtGEWgewerknr.Value & "", "'", "''") & "'" & " ORDER BY GFSdat DESC")

        For i As Long = 1 To lGFS.Count_GEWFST
            Dim xx As New GBO.GEWFST
            xx = lGFS.Get_GEWFST(i)
            Dim row As DataRow = dt.NewRow()
            ' "*" marks rows loaded from the database. A row typed into the grid lacks it, so
            ' AfterRowUpdate inserts it instead of updating.
            row.Item("KZneu") = "*"
            row.Item("Datum") = xx.GFSdat
            row.Item("Prozent") = xx.GFSfstproz
            dt.Rows.Add(row)
        Next
        Fertigstellung.DataSource = dt
        Fertigstellung.Refresh()
    End Sub
    Private Sub Fertigstellung_BeforeRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles Fertigstellung.BeforeRowUpdate
        ' A missing date or one before 1900 cancels the edit, and a percentage of exactly 0 is
        ' rejected too.
        If CheckDBNull(e.Row.Cells("Datum").Value, enumObjectType.DateType) < New DateTime(1900, 1, 1) Or CheckDBNull(e.Row.Cells("Datum").Value, enumObjectType.DateType) = Nothing Then
            MsgBox("Datum fehlt", , "Fertigstellung")
            e.Cancel = True
        ElseIf CheckDBNull(e.Row.Cells("Prozent").Value, enumObjectType.DecimalType) = 0 Then
            MsgBox("Prozentsatz Fertigstellung fehlt", , "Fertigstellung")
            e.Cancel = True
        End If
    End Sub
    Private Sub Fertigstellung_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles Fertigstellung.AfterRowUpdate
        Dim xGFS As New GBO.GEWFST
        ' Dates are normalised to the first of their month: the 17th has 16 days subtracted,
        ' giving the 1st.
        If CheckDBNull(e.Row.Cells("Datum"), enumObjectType.DateType).Value.Day > 1 Then
            e.Row.Cells("Datum").Value = DateAdd(DateInterval.Day, (e.Row.Cells("Datum").Value.Day - 1) * -1, e.Row.Cells("Datum").Value)
        End If
        If CheckDBNull(e.Row.Cells("KZneu").Value, enumObjectType.StringType) <> "*" Then
            xGFS.GFSprojektnr = txtGEWprojektnr.Value
            xGFS.GFSbaulos = uBaulos
            xGFS.GFSgewgruppe = txtGEWgewgruppe.Value
            xGFS.GFSgewerknr = txtGEWgewerknr.Value
            xGFS.GFSdat = e.Row.Cells("Datum").Value
            xGFS.GFSfstproz = e.Row.Cells("Prozent").Value
            xGFS.Insert_GEWFST(xGFS)
        Else
            xGFS.GFSprojektnr = txtGEWprojektnr.Value
            xGFS.GFSbaulos = uBaulos
            xGFS.GFSgewgruppe = txtGEWgewgruppe.Value
            xGFS.GFSgewerknr = txtGEWgewerknr.Value
            ' The stored record is located by the date it had before the edit, and the edited date
            ' is passed separately as the new value.
            xGFS.GFSdat = e.Row.Cells("Datum").OriginalValue
            xGFS.GFSfstproz = e.Row.Cells("Prozent").Value
            xGFS.Update_GEWFST(xGFS, e.Row.Cells("Datum").Value)
        End If
        ' Reloading marks a newly inserted row with "*" and keeps lGFS in step with the grid rows.
        Fertigstellung_einlesen()
    End Sub
    Private Sub Toolbar_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo Err

        Select Case e.Tool.Key
            Case "Löschen"
                Dim xGFS As New GBO.GEWFST
                If Fertigstellung.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                Else
                    ' Grid ListIndex starts at 0 and lGFS at 1, hence +1. This matches only while
                    ' the grid rows stay in load order.
                    xGFS = lGFS.Get_GEWFST(Fertigstellung.ActiveRow.ListIndex + 1)
                    If xGFS Is Nothing Then
                        MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Löschen")
                        Exit Sub
                    End If
                    xGFS.Delete_GEWFST(xGFS)
                    Fertigstellung_einlesen()
                End If

        End Select

        Exit Sub
Err:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    ''' <summary>
    ''' Rereads the record and refreshes its cost amounts and the change date and user shown.
    ''' </summary>
    Private Sub GEWHST_Update(sender As Object, e As EventArgs) Handles GewhstLSTev.Gewhst_LST_GWHprojektnr_Update
        Dim uGEW As New GBO.GEWERKE
        If txtGEWbaulos.SelectedItem IsNot Nothing Then
            uBaulos = txtGEWbaulos.SelectedItem.DataValue
        Else
            uBaulos = Nothing
        End If
        uGEW = uGEW.Read_GEWERKE(txtGEWprojektnr.Value, uBaulos, txtGEWgewgruppe.SelectedItem.DataValue, txtGEWgewerknr.Value)
        txtGEWks_netto.Text = uGEW.GEWks_netto
        txtGEWks_ust.Text = uGEW.GEWks_ust
        txtGEWks_brutto.Text = uGEW.GEWks_brutto
        txtGEWaeda.Text = uGEW.GEWaeda
        txtGEWaeuser.Text = uGEW.GEWaeuser
        ' While the list holds entries, the net field is locked with the disabled appearance;
        ' otherwise it is re-enabled and its appearance reset.
        If Gewhst_LST_GWHprojektnr1.mGWHListe.Count_GEWHST > 0 Then
            txtGEWks_netto.Enabled = False
            txtGEWks_netto.Appearance = gAppDisabled

        Else
            txtGEWks_netto.Enabled = True
            txtGEWks_netto.Appearance = Nothing
        End If
    End Sub

#End Region

End Class
