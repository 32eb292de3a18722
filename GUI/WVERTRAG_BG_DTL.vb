' Partial user control whose shown part holds the state and Infragistics editors for one
' GBO.WVERTRAG_BG record, together with a GBO.WVERTRAG, a project number and two Boolean flags.
' The editors sit on a tab page between a header group and a bottom group with OK and exit
' buttons. The constructor builds the controls through InitializeComponent, and Dispose releases
' the designer's component container before the base class cleans up.
Partial Public Class WVERTRAG_BG_DTL
    Inherits System.Windows.Forms.UserControl

    Private gSec As String
    Private mRec As GBO.WVERTRAG_BG

    Private rWV As GBO.WVERTRAG
    Dim lProjektnr As Long
    Private RevCharge As Boolean

    ''' <summary>
    ''' Created together with the control, unlike rWV and mRec, which stay Nothing until assigned.
    ''' </summary>
    Private rPJ As New GBO.PROJEKT

    Private HaftrücklassERB As Boolean

    'Wird vom Windows Form-Designer benötigt.  
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods bind to these controls through Handles clauses.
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
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVBnummer As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblWVBbemerkung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVBbemerkung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblWVBwvnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVBwvnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblWVBposnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVBposnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblWVBgarantieart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVBgarantieart As Infragistics.Win.UltraWinEditors.UltraComboEditor

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not during finalization.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Always runs, so the base control frees its handle and child controls even when
        ' components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

End Class
