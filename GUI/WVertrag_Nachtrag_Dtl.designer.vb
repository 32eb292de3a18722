Partial Class WVERTRAG_NACHTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents LblWVNnetto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVNnetto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblWVNustproz As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVNustproz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblWVNbrutto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVNbrutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblWVNtext As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVNtext As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblWVNloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVNloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblWVNaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVNaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblWVNaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVNaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblWVNerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVNerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVNeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblWVNeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxWcode1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxWcode2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents cmdNachtragEdit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents context_cmdNachtragEdit As System.Windows.Forms.ContextMenu
    Friend WithEvents cmdNachtragUpdate As System.Windows.Forms.MenuItem
    Friend WithEvents cmdNachtragNeu As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents cmdNachtragDelete As System.Windows.Forms.MenuItem
    Friend WithEvents TxtWVNprognose As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtWVNgrundlage As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TxtWVNgfnummer As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtWVNgfnrpos As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblDetail2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblDetail1 As Infragistics.Win.Misc.UltraLabel
End Class
