<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AR_NEW
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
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
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents cmdKEINER As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdALLE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Progress As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxProforma As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblARKvertragsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKvertragsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblARKprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblARKdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblARKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblARKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblARKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblARKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBE1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblXXXabrufart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtXXXabrufart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtDrucker As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblDrucker As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblCopies As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtCopies As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblXXXabruftyp As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtXXXabruftyp As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtARKbelegnummer As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblFUERbenutzer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxFUERbenutzer As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblARKbrutto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKbrutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtXXXfaelligkeit As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtXXXbankverbindung As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtKVKbezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtARKfaellig As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtSELbaulos As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblSELbaulos As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxLeistungszeitraum As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents KontextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SpaltenauswahlAnzeigenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtXXXbeilagen As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblXXXbeilagen As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVKbezeichnung As Infragistics.Win.Misc.UltraLabel

    Private gSec As String
    Private mRec As GBO.AR
    Private mCODE_POSListe As GBO.CODE_POSListe = New GBO.CODE_POSListe()
    Private mKVERTRAGListe As GBO.KVERTRAGListe = New GBO.KVERTRAGListe()
    Private mKVERTRAG_POSListe As GBO.KVERTRAG_POSListe = New GBO.KVERTRAG_POSListe()
    Private colZt As ArrayList = New ArrayList()
    Private IstGeladen As Boolean
    Private WordApp As Object
    Private WordDoc As Object
    Private Abruftyp As String
    Private Abrufart As String
    Private Steuertyp As String
    Private SteuerProz As Double
    Private xLeistungszeitraum As String
    Private xLeistungVon As DateTime = #1/1/2050#
    Private xLeistungBis As DateTime = #1/1/1900#
    Private Länderversion As String
    Private SammelFlag As Boolean
    Private SammelFlagNeu As Boolean
    Private xAnzeigeBelegnr As String
    Private xAnzSonderwunsch As Long
    Private xHaftrücklass As Double
    Private xBTVGrate As Long
    Private recKVK As GBO.KVERTRAG = New GBO.KVERTRAG()
    Private dT As DataTable = New DataTable()
    Private dK As DataTable = New DataTable()
    Private rPJ As GBO.PROJEKT = New GBO.PROJEKT()
    Private FlagProforma As Boolean
    Private FlagMPreminder As Boolean
End Class
