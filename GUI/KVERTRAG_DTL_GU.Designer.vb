Partial Class KVERTRAG_DTL_GU
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents lblKVKsteuertyp As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKsteuertyp As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtSUBE2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVKadnr2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKadnr2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKVKgrundbuch As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKgrundbuch As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblKVKzpname As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKzpnamexx As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKbezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblWVzahlziel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblERskontotage1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblERskonto1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblWVskonto1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKrabatt As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKzahlziel As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtKVKskontotage As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtKVKskonto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtKVKmwstproz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtKVKbesonderesxx As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKbesonderes As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtKVKglrecht As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKglvertrag As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdADshow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Dokument_Anhänge As GUI.Dokument_Anhänge
End Class
