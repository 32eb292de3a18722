Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.Misc

Partial Class MAENGEL_DTLa
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents chkMNGkdbrief As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Gfall_LST_GFmngid2 As GUI.Gfall_LST_GFmngid
    Friend WithEvents lblPJfertigjahr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel44 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGvstext As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel42 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGvserstam As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel41 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGvserst As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel40 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGvssbh As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel39 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGversnr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel37 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGvsfreivon As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel38 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGvsfreidat As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtMNGvszust As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel35 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel34 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGvsdat As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel33 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxSchadenBrutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtMNGkurztext As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel32 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel30 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel31 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGfd6 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtMNGfu6 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGfa7 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGfd7 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtMNGfu7 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel24 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGfr2 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel25 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel26 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGfd2 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtMNGfu2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel27 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGfr1 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel28 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel29 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGfd1 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtMNGfu1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblMNGfestgest_am As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtMNGfestgest_am As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents TxtMNGfestgest_von As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents chkMNGbesicht As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMNGfaellig As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGfaellig As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblMNGabnahme_von As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGabnahme_von As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblMNGabnahmedatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtMNGabnahmedatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
End Class
