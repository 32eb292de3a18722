Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars

Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports GUI.GUI_Utilities

Public Class CTL_Dokumente
    Inherits System.Windows.Forms.UserControl

#Region "Constructor, Destructor"
    ''' <summary>
    ''' InitializeComponent must run here; it builds the docked "Dokumente" pane and list.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

End Class
