Partial Class BENUTZER_DTL
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        dT = New System.Data.DataTable()
        lUSF = New GBO.BENUTZER_FLRListe()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
