Partial Class KVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents UltraLabel35 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel34 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKTHdatgrundbantrag As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel33 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKTHdatfinonline As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel32 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKTHausldatbewill As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel31 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKTHausldatantrag As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtKVKTHauslgv As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel30 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel29 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKTHdateinsw As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel28 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKTHdateingrest As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel22 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKTHpfandurkunde As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtKVKTHvollmacht As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel27 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKTHdatvertrag As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel26 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKTHdatanbot As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel25 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKTHdatentwurf As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtKVKTHsonder As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblKVKTHeigenmittel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKTHeigenmittel As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKVKTHeigenmittelRE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKTHtbzahl As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel24 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVKchkbefr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKchkbefr As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblKVKpauschRG2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKpauschRG As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKVKpauschRG As Infragistics.Win.Misc.UltraLabel
End Class
