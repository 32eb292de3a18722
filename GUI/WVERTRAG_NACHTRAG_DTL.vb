' Holds the state of a Windows Forms user control built around one WVERTRAG_NACHTRAG record,
' together with a WVERTRAG, a PROJEKT, list objects and Infragistics editors and labels. The
' controls are declared WithEvents so Handles clauses can attach to their events. The constructor
' builds the controls through InitializeComponent, and Dispose releases the designer's component
' container before the base cleanup runs.
Imports GBO

Partial Public Class WVERTRAG_NACHTRAG_DTL : Inherits System.Windows.Forms.UserControl

    Private gSec As String
    Private mRec As WVERTRAG_NACHTRAG
    Private IstGeladen As Boolean
    ''' <summary>
    ''' Both Word fields are Shared, so every instance of this control sees the same two objects;
    ''' typed as Object, any calls on them are late-bound.
    ''' </summary>
    Private Shared WordApp As Object
    Private Shared WordDoc As Object
    Private dlNT As New DOKVLListe
    Private dxNT As Integer

    Private rWV As WVERTRAG
    Private lWVE As New WVERTRAG_EAListe
    Friend WithEvents cmdNachtragLoad As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem

    Private rPJ As New PROJEKT

    'Erforderlich für den Windows Form-Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LblWVNwvnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVNwvnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblWVNposnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVNposnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblWVNnachtragsart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVNnachtragsart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblWVNangebotnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVNangebotnr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblWVNangebotdat As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVNangebotdat As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor

#Region "Groesse Veraendern"
    ''' <summary>
    ''' Starts with no button and zero coordinates, so reading it before any mouse event yields
    ''' zeros instead of Nothing.
    ''' </summary>
    Private PrevMouse As New System.Windows.Forms.MouseEventArgs(System.Windows.Forms.MouseButtons.None, 0, 0, 0, 0)
    Private OutDrag As Boolean
#End Region

    ''' <summary>
    ''' InitializeComponent creates the WithEvents controls; until it runs they are Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, so the managed components are
        ' left alone.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases so the base UserControl always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
