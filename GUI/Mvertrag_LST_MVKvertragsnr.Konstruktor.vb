' Partial user control whose constructor only runs InitializeComponent; each instance gets its own
' MVERTRAGListe and a new, empty DataTable.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinToolbars
Imports GBO

Partial Public Class Mvertrag_LST_MVKvertragsnr
    Inherits System.Windows.Forms.UserControl

    Public mMvertragListe As New GBO.MVERTRAGListe

    Private dT As New DataTable

    ''' <summary>
    ''' InitializeComponent creates the designer-built child controls, so it must run before any
    ''' code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
