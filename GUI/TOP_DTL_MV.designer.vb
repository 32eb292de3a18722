Partial Class TOP_DTL_MV
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        rPJ = New GBO.PROJEKT()
        rWWp = New GBO.WWW()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents txtTOPwohnflaeche As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents txtWWlink2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtWWlink1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWWbes As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtWWtext5 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtWWtext4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtWWtext3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtWWtext2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtWWtext1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtWWsort As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPkostst As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents cmdADshow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtSUBE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents boxDetail As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblTOPtgsuv As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPtgsuv As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdADshow2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtSUBE2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPvkadnr2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtTOPvkadnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblTOPvkadnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblchkTOPweb As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkTOPweb As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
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
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dspTOPterasse As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblWWvktop As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWWtext1a As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel108 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TabControl2 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
End Class
