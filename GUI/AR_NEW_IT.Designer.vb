Partial Class AR_NEW_IT
    Inherits System.Windows.Forms.UserControl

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
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lblARKbelegnummer2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKbelegnummer2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Progress As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxProforma As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtARKmwstproz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblARKmwstproz2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKmwstproz2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblARKmwstproz As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblARKvertragsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtARKvertragsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblARKprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtARKprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblARKdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtARKdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents LblARKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblARKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtARKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblARKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtARKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblARKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtARKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBE1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TxtDrucker As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblDrucker As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblCopies As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCopies As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblXXXabruftyp As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtXXXabruftyp As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtARKbelegnummer As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblFUERbenutzer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxFUERbenutzer As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtXXXfaelligkeit As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtXXXbankverbindung As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtKVKbezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtARKfaellig As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxLeistungszeitraum As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtXXXbeilagen As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblXXXbeilagen As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVKbezeichnung As Infragistics.Win.Misc.UltraLabel

    Private gSec As String
    Private mRec As GBO.AR
    Private mCODE_POSListe As New GBO.CODE_POSListe
    Private mKVERTRAGListe As New GBO.KVERTRAGListe
    Private mKVERTRAG_POSListe As New GBO.KVERTRAG_POSListe
    Private colZt As New ArrayList
    Private IstGeladen As Boolean
    Private WordApp As Object
    Private WordDoc As Object
    Private Abruftyp As String
    Private Steuertyp As String
    Private xLeistungszeitraum As String
    Private Länderversion As String
    Private SammelFlag As Boolean
    Private SammelFlagNeu As Boolean
    Private xAnzeigeBelegnr As String
    Private xSchlussrechnungWohnung As Boolean
    Private xAnzahlungOffen As Boolean
    Private xNurTiefgarage As Boolean
    Private rKVK As New GBO.KVERTRAG
    Private dT As New DataTable
    Private dK As New DataTable
    Private rPJ As New GBO.PROJEKT
    Private FlagProforma As Boolean
    Private RechnungsSplit As Long
    Private RechnungsSplitKäufer As Long = 1
    Private AnzahlungsSplit As Long = 1

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
