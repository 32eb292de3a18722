Imports Infragistics.Win.Misc


Partial Class KVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents TxtKVKvertragsart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblKVKdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVKdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents TxtKVKzpname As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtKVKsteuertyp As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblKVKmwstproz As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVKmwstproz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblKVKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKVKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKVKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKthbic As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtSUBE2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBE1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblKVKgrundbuch As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKgrundbuch As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblKVKuebergabe As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKuebergabe As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents LblKVKvvgfnummer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVKvvgfnummer As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblKVKvvgfnrpos As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVKvvgfnrpos As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblKVKloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVKloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtKVKstatus As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtKVKprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtKVKletztzahltermin As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblKVKletztzahltermin As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKVKkvgfnummer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVKkvgfnummer As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblKVKkvgfnrpos As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVKkvgfnrpos As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdVertragEdit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdADshow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdADshow2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LblKVBadnrbank As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVBadnrbank As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblKVBbetrag As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVBbetrag As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblKVBdatausgestellt As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVBdatausgestellt As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents LblKVBdatablauf As Infragistics.Win.Misc.UltraLabel
End Class
