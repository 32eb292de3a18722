' Declares the layout part of a user control: a grid, a header group box holding editors and
' labels, a toolbar manager with its four dock areas, and an Excel exporter with a save dialog.
' Two designer-visible events let a host form react to the control. Private fields hold state
' shared with the other part of the class. Disposal frees the designer's component container
' before the base control's own cleanup runs.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports System.ComponentModel

Partial Public Class Mvertrag_LST_MVKvertragsnr
    Inherits System.Windows.Forms.UserControl

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only on an explicit Dispose call; during finalization (disposing
        ' False), other managed objects may already have been collected.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases so the base control still releases its window handle.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the other part of the class bind to these controls;
    ''' assigning a new instance moves those handlers to it.
    ''' </summary>
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtBereich As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblBereich As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblAktive As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CHKaktive As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents _Fill_panel As System.Windows.Forms.Panel
    Friend WithEvents Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBE As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPROJEKTNR As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    ''' <summary>
    ''' Browsable(True) lists the event in the designer's property window so a host form can wire it
    ''' there.
    ''' </summary>
    <System.ComponentModel.Browsable(True)> _
    Public Event Mvertrag_LST_MVKvertragsnr_Click As Mvertrag_LST_MVKvertragsnr_EventHandler
    <System.ComponentModel.Browsable(True)> _
    Public Event Mvertrag_LST_Init As Mvertrag_LST_MVKvertragsnr_EventHandler

    ''' <summary>
    ''' These fields start at their defaults until the other part of the class sets them: zero for
    ''' the Long, Nothing for the strings, the array and the Objects, and False for the Booleans.
    ''' </summary>
    Dim lMVKprojektnr As Long
    Dim lSuchbegriff As String
    Dim gSec As String
    Dim DocumentClick As Boolean
    Dim USRbereiche() As String
    Dim IstGeladen As Boolean
    ''' <summary>
    ''' Declared As Object, so member calls on these fields are late-bound and resolved only at run
    ''' time.
    ''' </summary>
    Dim WordApp As Object
    Dim WordDoc As Object
    Dim ExcelApp As Object
    Dim ExcelBook As Object
    Dim ExcelSheet As Object
End Class
