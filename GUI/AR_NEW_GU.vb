' Declares the controls and instance state of a Windows Forms user control built from Infragistics
' tab, group-box, label, button, numeric, text and date editors. The constructor calls
' InitializeComponent before anything else. Dispose releases the components container and then the
' base control. The record, list, Word, tax and data-table fields are instance fields, so every
' method of the control shares them.
Imports Infragistics.Win.UltraWinGrid

Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinEditors
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Excel
Imports Vintasoft.Imaging
Imports Vintasoft.Imaging.PdfPostProcessing.GdiPlus
Imports System.Drawing.Bitmap
Imports Vintasoft.Imaging.Codecs.Decoders

Imports System.Drawing.Imaging
Imports Vintasoft.Shared
Imports OM_SDK = Outlook_MSG_READER_SDK
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.ComTypes

Partial Public Class AR_NEW_GU
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets Handles clauses bind event handlers to these controls and rebinds
    ''' them whenever a field is assigned a new control.
    ''' </summary>
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents xxxLeistungszeitraum As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblFUERbenutzer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxFUERbenutzer As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblARKvertragsnr As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' The contract and project numbers use numeric editors, so the user enters numbers rather than
    ''' free text.
    ''' </summary>
    Friend WithEvents TxtARKvertragsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblARKprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtARKprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblARKdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtARKdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents LblARKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblARKaeuser As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' The creation and change user and date values sit in labels, so the user can view them but
    ''' not edit them.
    ''' </summary>
    Friend WithEvents TxtARKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblARKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtARKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblARKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtARKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Private gSec As String

    ''' <summary>
    ''' mRec is declared without New, so it stays Nothing until it is assigned, unlike the lists and
    ''' records below, which exist from construction.
    ''' </summary>
    Private mRec As GBO.AR
    Private mCODE_POSListe As New GBO.CODE_POSListe
    Private mKVERTRAG_POSListe As New GBO.KVERTRAG_POSListe
    Private mKVERTRAGListe As New GBO.KVERTRAGListe
    Private colZt As New Collections.ArrayList
    ''' <summary>
    ''' IstGeladen starts as False, the default for a Boolean field.
    ''' </summary>
    Private IstGeladen As Boolean
    ''' <summary>
    ''' WordApp and WordDoc are typed Object, so any calls made on them are late-bound and resolved
    ''' only at run time.
    ''' </summary>
    Private WordApp As Object
    Private WordDoc As Object
    Private Abruftyp As String
    Private Abrufart As String
    Private Steuertyp As String
    ''' <summary>
    ''' SteuerProz starts at 0, the default for a Double.
    ''' </summary>
    Private SteuerProz As Double
    Private dT As New DataTable
    Private rPJ As New GBO.PROJEKT
    Private rKVK As New GBO.KVERTRAG

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Contained components are released only when disposing is True, that is, on an explicit
        ' Dispose call and not on finalization. The Nothing check covers the case where no
        ' container was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class is always disposed, whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub

End Class
