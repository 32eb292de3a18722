Partial Class ADRESSE_DTL
	Inherits System.Windows.Forms.UserControl

    Friend WithEvents txtADsprache As Infragistics.Win.UltraWinEditors.UltraComboEditor

	Public Sub New()
		dt = New System.Data.DataTable()
		InitializeComponent()
	End Sub

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If components IsNot Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
	Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
	Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Friend WithEvents TabPage2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Friend WithEvents TabPage4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
	Friend WithEvents picHeader As System.Windows.Forms.PictureBox
	Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
	Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
	Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TxtADadnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtADanrede As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblADtitel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADtitel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblADznf1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADznf1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblADvnf2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADvnf2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
	Friend WithEvents LblADsube As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADsube As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblADstrasse As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADstrasse As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblADstrobjekt As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADstrobjekt As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblADland As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADland As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtADplz As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtADort As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtADaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblADaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblADerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblADeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblADaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblADsipnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADsipnr As Infragistics.Win.UltraWinEditors.UltraTextEditor
	Friend WithEvents LblADinternet As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents TxtADinternet As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblADgebdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADgebdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents LblADfamstand As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADfamstand As Infragistics.Win.UltraWinEditors.UltraComboEditor
	Friend WithEvents LblADstaatsb As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents TxtADstaatsb As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblADledname As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADledname As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblADberuf As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADberuf As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents LblADadtype As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADadtype As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblADfoto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADfoto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblADtelp As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents TxtADtelp As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtADfaxp As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
