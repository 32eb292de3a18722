Partial Public Class Er_DTL
    Inherits System.Windows.Forms.UserControl



    ''' <summary>
    ''' Each of these fields is created with the instance, before the constructor body runs, so none
    ''' starts as Nothing.
    ''' </summary>
    Dim recWV As New GBO.WVERTRAG
    Dim rPJ As New GBO.PROJEKT
    Dim lERr As New GBO.ERListe
    Dim lERz As New GBO.ERListe
    Dim lERza As New GBO.ERListe
    Dim dT As New DataTable
    Dim nELO As New GBO.ER_ELO
    Dim sT As New DataTable

    Public retELOfreigabe As Boolean = False

    Dim mER_EINBEHALTEListe As New GBO.ER_EINBEHALTEListe
    Private PrevMouse As New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0)

    ''' <summary>
    ''' InitializeComponent builds the designer's controls, so it must run before any code uses
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not during finalization.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the control's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub

End Class
