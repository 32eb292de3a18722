Partial Class KVERTRAG_NEW
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents txtKVBdatablauf As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblKVBdatrueckgabe As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVBdatrueckgabe As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtprojektnr2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TOPSNU_LST1 As GUI.TOPSNU_LST
    Friend WithEvents txtPJNAME2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVKgueterstand As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKgueterstand As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Kvertrag_ad_LST2 As GUI.Kvertrag_ad_LST
End Class
