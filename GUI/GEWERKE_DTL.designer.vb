Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinGrid

Partial Class GEWERKE_DTL
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents txtGEWwert As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWberechnung As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGWPkostenart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWkostenart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ec_datum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents ec_numerisch As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Dokument_Anhänge As GUI.Dokument_Anhänge
    Friend WithEvents lblGEWintern As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkGEWintern As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents xxxBruttoText As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxNettoText As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents boxKAPS As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWsolldb As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblGEWaufschlag As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWaufschlag As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWps_brutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWps_ust As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblGEWps_netto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWps_netto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWka_brutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWka_ust As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblVorkalkulation As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWka_netto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents boxREST As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtGEWre_brutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWza_brutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWks_brutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWvs_brutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWpr_brutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWks_ust As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWvs_ust As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWpr_ust As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWre_ust As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWza_ust As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWpr_netto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKostenschätzung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWks_netto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblGEWvs_netto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWvs_netto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblGEWre_netto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWre_netto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblGEWza_netto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWza_netto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblGEWkzabgerechnet As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkGEWkzabgerechnet As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblGEWkzvergeben As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkGEWkzvergeben As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtGEWvp_brutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWvp_ust As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWvp_netto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblPrognose As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
End Class
