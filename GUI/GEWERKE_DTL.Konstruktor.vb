Imports GUI.Utilities
Imports Infragistics.Win.UltraWinGrid

Partial Public Class GEWERKE_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The handler is attached only after InitializeComponent, because a WithEvents field is
    ''' Nothing until it is assigned, and AddHandler on Nothing throws a NullReferenceException.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        AddHandler Gewhst_LST_GWHprojektnr1.Gewhst_LST_GWHprojektnr_Update, AddressOf GEWHST_Update


    End Sub
    ''' <summary>
    ''' These field initializers run before the constructor body, so the fields exist before
    ''' InitializeComponent. The constructor wires GEWHST_Update to Gewhst_LST_GWHprojektnr1.
    ''' </summary>
    Dim dt As New DataTable
    Dim lGFS As New GBO.GEWFSTListe
    Dim rPJ As New GBO.PROJEKT

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Contained components are released only on an explicit Dispose call. When disposing is
        ' False (finalizer path), other managed objects must not be touched.
        If disposing Then
            ' The components container can be Nothing, so the check avoids a
            ' NullReferenceException here.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the control's own resources are released whether or
        ' not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

End Class
