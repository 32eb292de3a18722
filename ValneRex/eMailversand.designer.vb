Partial Class eMailversand
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LblARKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblARKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtARKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblARKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtARKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblARKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtARKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblEinheitGFklasse As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKategorie As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtProjektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents _eMailversand_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _eMailversand_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _eMailversand_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _eMailversand_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Ultragrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Ultragrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Ultragrid3 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Ultragrid4 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TabControl2 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents toolTO As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents UltraToolbarsDockArea1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea3 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea4 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea5 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea6 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea7 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea8 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents toolCC As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents toolBCC As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents toolKOP As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents toolATT As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents toNEU As Infragistics.Win.Misc.UltraButton
    Friend WithEvents toDEL As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ccDEL As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ccNEU As Infragistics.Win.Misc.UltraButton

End Class
