''' <summary>
''' Lists the suppliers linked to a project in the Unternehmer grid and writes each grid edit
''' straight back through GBO.ER_LIEF. Unternehmer_einlesen fills the shared table dT with every
''' ER_LIEF entry for the given project and for project 0, then binds it to the grid. It also
''' remembers the project number so that the delete button can reload the same list. BeforeRowUpdate
''' turns each committed row into an insert, a delete or a delete followed by an insert. The editor
''' buttons and F4 fill the active row from lookup forms, and the cell button opens the address
''' detail.
''' </summary>
Public Class ER_LIEF_LST
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Is only passed on, unchanged, to the address detail form opened by the cell button.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Is one table kept for the life of the control: it is cleared and refilled on each load and
    ''' stays bound as the grid's DataSource.
    ''' </summary>
    Private dT As New DataTable

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me.Unternehmer.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        Me.Unternehmer.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow
    End Sub

    ''' <summary>
    ''' Is set by Unternehmer_einlesen, so the delete button can reload the same project afterwards.
    ''' </summary>
    Dim uProjektnr As Long

    ''' <summary>
    ''' F4 in either editor opens the same lookup as its ".." button. Every key, F4 included, is
    ''' then passed on to the base implementation.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Select Case keyData
            Case Keys.F4
                If xxxPJNR.Focused = True Then
                    xxxPJNR_EditorButtonClick("", Nothing)
                End If

                If xxxADNR.Focused = True Then
                    xxxADNR_EditorButtonClick("", Nothing)
                End If
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub xxxPJNR_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles xxxPJNR.EditorButtonClick
        Dim SelPJname As Projekt_SEL_PJname_show

        VELLENIA.syKonstanten.gMousePosX = Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = Control.MousePosition.Y
        ' The result is read as soon as the constructor returns. A project number of 0 counts as
        ' no choice and leaves the row unchanged.
        SelPJname = New Projekt_SEL_PJname_show()
        If SelPJname.ErgPJprojektnr <> 0 Then
            Unternehmer.ActiveRow.Cells("PJNR").Value = SelPJname.ErgPJprojektnr
        End If
    End Sub

    Private Sub xxxADNR_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles xxxADNR.EditorButtonClick
        Dim SelADname As Adresse_SEL_ADsube_show

        VELLENIA.syKonstanten.gMousePosX = Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = Control.MousePosition.Y
        SelADname = New Adresse_SEL_ADsube_show()
        If SelADname.ErgADadnr <> 0 Then
            Unternehmer.ActiveRow.Cells("ADNR").Value = SelADname.ErgADadnr
            ' Writes the same "anz." label that the loader gives every row, so a newly chosen
            ' supplier also shows its detail button text.
            Unternehmer.ActiveRow.Cells("blank").Value = "anz."
            Unternehmer.ActiveRow.Cells("SUBE").Value = SelADname.ErgADsube
        End If
    End Sub

    ''' <summary>
    ''' Cases, keyed on ADNR: original 0 means the row was never saved, so insert it, or cancel if
    ''' still no supplier. Original set but now 0 means delete. Changed PJNR or ADNR means replace.
    ''' Example: (0,17) edited to (0,23) deletes (0,17) and inserts (0,23). If that insert returns
    ''' False, (0,17) is inserted again and the edit is cancelled.
    ''' </summary>
    Private Sub Unternehmer_BeforeRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles Unternehmer.BeforeRowUpdate
        Try
            If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").OriginalValue, VELLENIA.syKonstanten.enumObjectType.I4Type) = 0 Then  'New Row => Insert
                If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").Value, VELLENIA.syKonstanten.enumObjectType.I4Type) = 0 Then 'Keine Lieferant wählen
                    ' Cancelling keeps a row without a supplier from being committed.
                    e.Cancel = True
                Else
                    Dim SB As New GBO.ER_LIEF
                    SB.ERLprojektnr = VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("PJNR").Value, VELLENIA.syKonstanten.enumObjectType.I4Type)
                    SB.ERLadnr = e.Row.Cells("ADNR").Value

                    SB.Insert_ER_LIEF(SB)
                End If
            Else 'Update or Delete
                If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").Value, VELLENIA.syKonstanten.enumObjectType.I4Type) = 0 Then  'No Adr. => Delete
                    Dim SB As New GBO.ER_LIEF
                    ' The original values are used because the current ADNR is already 0 and only
                    ' the stored keys identify the record.
                    SB.ERLprojektnr = VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("PJNR").OriginalValue, VELLENIA.syKonstanten.enumObjectType.I4Type)
                    SB.ERLadnr = VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").OriginalValue, VELLENIA.syKonstanten.enumObjectType.I4Type)

                    SB.Delete_ER_LIEF(SB)
                Else 'Update
                    ' When neither key changed, nothing is written, so edits to other columns are
                    ' not saved here.
                    If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").Value, VELLENIA.syKonstanten.enumObjectType.I4Type) <> VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").OriginalValue, VELLENIA.syKonstanten.enumObjectType.I4Type) Or
                        VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("PJNR").Value, VELLENIA.syKonstanten.enumObjectType.I4Type) <> VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("PJNR").OriginalValue, VELLENIA.syKonstanten.enumObjectType.I4Type) Then
                        Dim SB As New GBO.ER_LIEF
                        'alten Eintrag löschen ... 
                        SB.ERLprojektnr = VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("PJNR").OriginalValue, VELLENIA.syKonstanten.enumObjectType.I4Type)
                        SB.ERLadnr = VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").OriginalValue, VELLENIA.syKonstanten.enumObjectType.I4Type)
                        ' The old record is removed before the new one is inserted. The restore
                        ' branch below relies on this order, since it inserts the old keys again.
                        SB.Delete_ER_LIEF(SB)
                        'und mit neuen Wert einfügen
                        SB.ERLprojektnr = VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("PJNR").Value, VELLENIA.syKonstanten.enumObjectType.I4Type)
                        SB.ERLadnr = e.Row.Cells("ADNR").Value
                        If Not SB.Insert_ER_LIEF(SB) Then
                            'alten Eintrag wiederherstellen
                            SB.ERLprojektnr = VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("PJNR").OriginalValue, VELLENIA.syKonstanten.enumObjectType.I4Type)
                            SB.ERLadnr = VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").OriginalValue, VELLENIA.syKonstanten.enumObjectType.I4Type)
                            SB.Insert_ER_LIEF(SB)
                            e.Cancel = True
                        End If
                    End If

                End If

            End If

        Catch ex As Exception
            ' Any exception also cancels the commit, so the grid row stays in its edited state.
            e.Cancel = True
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Fehler in Unternehmer_BeforeRowUpdate")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes using the row's current cell values, not the original ones, and then rebuilds the
    ''' whole list from the project remembered by the last load.
    ''' </summary>
    Private Sub Unternehmer_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Unternehmer_delete.Click
        'Lieferant löschen
        If Unternehmer.ActiveRow IsNot Nothing Then
            Dim SB As New GBO.ER_LIEF
            SB.ERLprojektnr = VELLENIA.syFunktionen.CheckDBNull(Unternehmer.ActiveRow.Cells("PJNR").Value, VELLENIA.syKonstanten.enumObjectType.I4Type)
            SB.ERLadnr = VELLENIA.syFunktionen.CheckDBNull(Unternehmer.ActiveRow.Cells("ADNR").Value, VELLENIA.syKonstanten.enumObjectType.I4Type)
            SB.Delete_ER_LIEF(SB)
            'Tabelle und Anzeige neu einlesen
            Try
                ' A failed local removal is ignored, because the reload right after this rebuilds
                ' dT from the stored data anyway.
                dT.Rows.RemoveAt(Unternehmer.ActiveRow.ListIndex)
            Catch ex As Exception

            End Try

            Unternehmer_einlesen(uProjektnr)
        End If
    End Sub

    Private Sub Unternehmer_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Unternehmer.ClickCellButton
        ' The detail form opens only for rows that already have an address number. It gets the
        ' cursor position so that it can open there.
        If VELLENIA.syFunktionen.CheckDBNull(Unternehmer.ActiveRow.Cells("ADNR").Value, VELLENIA.syKonstanten.enumObjectType.I4Type) <> 0 Then
            Dim fADDTL As GUI.Adresse_DTL_show
            fADDTL = New GUI.Adresse_DTL_show(VELLENIA.syFunktionen.CheckDBNull(Unternehmer.ActiveRow.Cells("ADNR").Value, VELLENIA.syKonstanten.enumObjectType.I4Type), gSec, Control.MousePosition.X, Control.MousePosition.Y, False)
        End If

    End Sub

    ''' <summary>
    ''' Die Übergebenen Rechnungen einlesen
    ''' </summary>
    ''' <param name="uProjektnr">Übergebene Projektnr</param>
    ''' <returns>übergebene Zeilen als Rückgabe</returns>
    ''' <remarks>def. Parameter Lieferanten</remarks>
    Function Unternehmer_einlesen(ByVal uProjektnr As Long) As DataTable
        Dim ergRow As DataRow
        Me.uProjektnr = uProjektnr
        Try
            ' Clear drops the rows but keeps the columns, so the schema below is added only on the
            ' first load.
            dT.Clear()
            If dT.Columns.Count = 0 Then
                dT.Columns.Add("PJNR", GetType(Integer))
                dT.Columns.Add("ADNR", GetType(Integer))
                dT.Columns.Add("SUBE", GetType(String))
                dT.Columns.Add("blank", GetType(String))

            End If

            Dim ER_LIEF_Liste As New GBO.ER_LIEFListe
            ' Entries stored with project number 0 match every project, so they are listed
            ' together with the ones for uProjektnr.
            ER_LIEF_Liste.Load_ER_LIEF_Liste("", "WHERE ERLprojektnr = 0 OR ERLprojektnr = " & uProjektnr & " ORDER BY ADsube")
            Dim Cnt As Long
            ' The list is read from index 1 to Count_ER_LIEF, so an empty result leaves the table
            ' empty but still bound.
            For Cnt = 1 To ER_LIEF_Liste.Count_ER_LIEF
                ergRow = dT.NewRow

                ergRow("PJNR") = ER_LIEF_Liste.Get_ER_LIEF(Cnt).ERLprojektnr
                ergRow("ADNR") = ER_LIEF_Liste.Get_ER_LIEF(Cnt).ERLadnr
                ergRow("SUBE") = ER_LIEF_Liste.Get_ER_LIEF(Cnt)._ADsubeU
                ' Every row gets the label shown on its detail button, whatever its supplier.
                ergRow("blank") = "anz."

                dT.Rows.Add(ergRow)
            Next Cnt
            ' Binding the same table again keeps the grid and the delete button's row removal
            ' working on one object.
            Unternehmer.DataSource = dT
            Unternehmer.Refresh()
            Return dT
        Catch ex As Exception
            ' After an error nothing is returned, so callers receive Nothing instead of the table.
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Fehler in Unternehmer_einlesen")
        End Try
    End Function

End Class
