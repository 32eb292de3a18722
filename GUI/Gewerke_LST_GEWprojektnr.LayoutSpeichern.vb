' Saves the grid's column layout and the toolbar's arrangement to per-user XML files each time the
' user moves a column or changes the toolbar.
Partial Public Class Gewerke_LST_GEWprojektnr
    Inherits System.Windows.Forms.UserControl

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim layoutfile As String
        ' The file name comes from the control's Name, so renaming the control changes which file
        ' is written.
        layoutfile = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        UltraGrid1.DisplayLayout.SaveAsXml(layoutfile, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim layoutfile As String
        ' This uses the same folder and name as the grid layout; only the extension keeps the two
        ' files apart.
        layoutfile = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        Toolbar.SaveAsXml(layoutfile, True)
    End Sub

End Class
