' Declares the fields and designer-created controls of a partial WinForms user control built
' around one GBO.KVERTRAG_SWK record. Private fields hold that record, new contract and project
' objects, a document list and an integer, while shared fields are common to every instance.
' Dispose releases the designer's component container before the base control's own cleanup.
Imports System.Data.SqlClient
Imports GBO.Enumerations

Partial Public Class KVERTRAG_SWK_DTL
    Inherits System.Windows.Forms.UserControl

    Private gSec As String
    ''' <summary>
    ''' Stays Nothing until assigned, unlike the fields below that are created with New.
    ''' </summary>
    Private mRec As GBO.KVERTRAG_SWK

    Private rKVK As New GBO.KVERTRAG
    Private rPJ As New GBO.PROJEKT

    ''' <summary>
    ''' Shared, so a single flag serves all instances of this control rather than one per control.
    ''' </summary>
    Public Shared IstGeladen As Boolean
    ''' <summary>
    ''' Typed Object, so member calls on these are late-bound; being Shared, one pair is common to
    ''' every instance.
    ''' </summary>
    Public Shared WordApp, WordDoc As Object
    Private dlSW As New GBO.DOKVLListe

    Friend WithEvents txtKSKkzth As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblKSKkzth As Infragistics.Win.Misc.UltraLabel

    ''' <summary>
    ''' Defaults to 0 until assigned.
    ''' </summary>
    Private dxSW As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are disposed only when disposing is True; a finalizer-driven call
        ' skips them and goes straight to the base cleanup.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases, so the base control always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents context_cmdSonderwunschEdit As System.Windows.Forms.ContextMenu
    Friend WithEvents cmdSonderwunschUpdate As System.Windows.Forms.MenuItem
    Friend WithEvents cmdSonderwunschNeu As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents cmdSonderwunschDelete As System.Windows.Forms.MenuItem
    Friend WithEvents txtKSKstoreid As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtKSKgfnummer As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtKSKgfnrpos As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents cmdSonderwunschEdit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVKdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKSKdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtKSKbeschreibung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtKSKmwstproz As Infragistics.Win.UltraWinEditors.UltraNumericEditor

End Class
