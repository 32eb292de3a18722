Partial Class KVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents TxtKVBdatablauf As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor


    Friend WithEvents LblKVBdatrueckgabe As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVBdatrueckgabe As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdADshowBank As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtSUBEbank As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVBadnrbankP As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVBadnrbankP As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdADshowbankP As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtSUBEbankP As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents context_cmdVertragEdit As System.Windows.Forms.ContextMenu
    Friend WithEvents cmdVertragNeu As System.Windows.Forms.MenuItem
    Friend WithEvents lblKVKunterschrift As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKunterschrift As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblKVBeinmalerlag As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVBeinmalerlag As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtKVKthkontobez As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKthiban As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdVertragUpdate As System.Windows.Forms.MenuItem
    Friend WithEvents txtKVKpar40ra As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKbesonderes As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtKVKbezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKwbf As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtKVKzinssatz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lbl1zinsen As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl2zinsen As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKzinsdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lbl3zinsen As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVBnummer As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtKVKbemerkungen As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKobjadresse As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKgarantie As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblKVKgarantie As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVKwbf As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TOPSNU_LST1 As TOPSNU_LST
    Friend WithEvents lblKVKpar40ra As Infragistics.Win.Misc.UltraLabel

    Friend WithEvents Kvertrag_top_LST_KVTvertragsnr2 As GUI.Kvertrag_top_LST_KVTvertragsnr
    Friend WithEvents Kvertrag_pos_LST_KVPvertragsnr2 As GUI.Kvertrag_pos_LST_KVPvertragsnr
    Friend WithEvents Dokument_Anhänge As GUI.Dokument_Anhänge
    Friend WithEvents lblKVKgueterstand As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKgueterstand As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Kvertrag_ad_LST2 As GUI.Kvertrag_ad_LST
    Friend WithEvents lblKäufer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKkonto As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
