Partial Class ADRESSE_DTL
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Adresse_INT11 As Global.GUI.Adresse_INT1
    Friend WithEvents TabControl As Global.Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Global.Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents cmdPrintInt As Global.Infragistics.Win.Misc.UltraButton
    Friend WithEvents TabPage1 As Global.Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TabPage2 As Global.Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TabPage4 As Global.Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents cmdADIremove As Global.Infragistics.Win.Misc.UltraButton
    Friend WithEvents chkADdsgvo As Global.Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtADsprache As Global.Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents grpHeader As Global.Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Global.Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Global.Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Global.Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtADadnr As Global.Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtADanrede As Global.Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblADtitel As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADtitel As Global.Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblADznf1 As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADznf1 As Global.Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblADvnf2 As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADvnf2 As Global.Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblADsube As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADsube As Global.Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblADstrasse As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADstrasse As Global.Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblADstrobjekt As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADstrobjekt As Global.Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblADland As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADland As Global.Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtADplz As Global.Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtADort As Global.Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtADaeda As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblADaeuser As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADaeuser As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblADerda As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADerda As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblADeruser As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADeruser As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblADaeda As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblADsipnr As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADsipnr As Global.Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblADinternet As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADinternet As Global.Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabPageControl1 As Global.Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Global.Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TabPage5 As Global.Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblADadtype As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADadtype As Global.Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblADfoto As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADfoto As Global.Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel2 As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblADtelp As Global.Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADtelp As Global.Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtADfaxp As Global.Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblADtelf As Global.Infragistics.Win.Misc.UltraLabel
End Class
