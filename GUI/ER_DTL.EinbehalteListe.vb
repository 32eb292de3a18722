' Partial part of the Er_DTL user control that holds one Er_einbehalte_LST_EREwvnr instance and
' can react to its events.
Imports QlmLicenseLib
Imports CrystalDecisions.Shared
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Partial Public Class Er_DTL
    Inherits UserControl

#Region "Events"
#End Region 'Events

#Region "Properties"
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to this object's events, and assigning a new instance
    ''' moves those handlers to it.
    ''' </summary>
    Public WithEvents ER_EinbehalteLSTev As Er_einbehalte_LST_EREwvnr
#End Region 'Properties

End Class
