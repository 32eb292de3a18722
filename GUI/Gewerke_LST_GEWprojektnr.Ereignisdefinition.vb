Imports GEWlaeutern
Imports GBL
Imports System.Math
Imports WTM.Utilities
Imports GBO.Globals
Imports Infragistics.Win.UltraWinGrid
Imports GEW_GBL.GeneralFeature
Imports GBO.AUSWERTUNGmaAHVdateiFunc.modLibrary
Imports QRCoder


#Region "EREIGNISDEFINITION"
Partial Public Class Gewerke_LST_GEWprojektnr
    Inherits System.Windows.Forms.UserControl

#Region "Events"


#End Region


#Region "Deklarationen"


#End Region


End Class
#End Region
