Partial Class TOP_DTL_MK
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        rPJ = New GBO.PROJEKT()
        rWWp = New GBO.WWW()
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

    Friend WithEvents UltraLabel24 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPparifizierung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtTOPeinheitennrTG As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblTOPeinheitennrKE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblArchiviert As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkArchiviert As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtWWlink2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtWWlink1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel26 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWWbes As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents boxDetail As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents txtTOPhnr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtTOPwohnflaeche As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTOPloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtTOPstrasse As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel23 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTOPregion As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPregion As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtADSUBE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ChkTOPwbf As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtTOPwbfB As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTOPnutzwert As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPnutzwert As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtTOPgrundbuchsanteil As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblTOPgeschoss As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPgeschoss As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblTOPzimmer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPzimmer As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtTOPobjektKurz As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPausstattung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtWWtext4a As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel22 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdBoxIndiv2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel19 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dspTOPbalkon As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblPJwcd As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWWvktop As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtWWsorta As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dspTOPeinheitenart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents dspTOPgeschoss As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel18 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dspTOPzimmer As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dspTOPloggia As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dspTOPgarten As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel15 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dspTOPkeller As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents dspTOPwohnfläche As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dspTOPterasse As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
