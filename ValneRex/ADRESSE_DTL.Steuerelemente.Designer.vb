Partial Class ADRESSE_DTL
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents LblADtelf As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADtelf As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtADfaxf As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblADmobil1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADmobil1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtADmobil2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblADemail As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADemail As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblADbankiban As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblADbankblz As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblADloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblADnomail As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ChkADnomail As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtSUBE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblADzuskennz As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADzuskennz As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblADfadnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADfadnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtADbankblz As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblADbank As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADbank As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblADbankkonto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADbankkonto As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblADfinummer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADfinummer As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtADuid As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblADbemerkung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADbemerkung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblADadnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADbankbic As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtADbankiban As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtADfunktion As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblADfunktion As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblADquelle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADquelle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblADxid As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADxid As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtADxname As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Gruppe_mbr_LST_GRMadnr1 As Gruppe_mbr_LST_GRMadnr
    Friend WithEvents Kontaktinfos As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents xxxKontaktart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtADzustaendig As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblADzustaendig As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADtitelB As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtADbriefa As Infragistics.Win.UltraWinEditors.UltraTextEditor

End Class
