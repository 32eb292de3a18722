' Post-processes each cell that the grid's Excel exporter writes, so exported Boolean columns show
' "x" for true and an empty cell for false instead of the words True and False.
Imports System
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports OleDb
Imports System.Math
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinTree
Imports GBAPI
Imports Infragistics.Win.UltraWinToolbars
Imports GUI.GUI_Utilities

Partial Public Class Mvertrag_IDX_GEN
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs once per exported cell, after its value is in the worksheet, and edits that worksheet
    ''' cell at the current row and column indexes.
    ''' </summary>
    Private Sub UltraGridExcelExporter1_CellExported(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported
        ' Skips empty cells so ToString is never called on Nothing.
        If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value IsNot Nothing Then
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "False" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = ""
            End If
            ' Reads the value again after the first check, so a cell just blanked from "False"
            ' cannot also match here.
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "True" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "x"
            End If
        End If
    End Sub

End Class
