Imports System.Windows
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports GBO.PROJEKT
Imports Infragistics.Win.UltraWinTree
Imports System.Math
Imports Infragistics.Win
Imports GBO.aprofile
Imports System.Data.SqlClient
Imports GBO.logAcc
Imports Infragistics.Win.UltraWinPrintPreviewDialog

Partial Public Class AR_DTL_direkt
    Inherits System.Windows.Forms.UserControl

    Dim dT As New DataTable
    Dim vA As New DataTable
    Dim xMwstProz As Double = -1
    Dim rPJ As New GBO.PROJEKT
    ''' <summary>
    ''' This starts as a real event with no button, no clicks and a position of 0,0 instead of
    ''' Nothing, so code can read it before any mouse event has happened.
    ''' </summary>
    Dim PrevMouse As New System.Windows.Forms.MouseEventArgs(System.Windows.Forms.MouseButtons.None, 0, 0, 0, 0)

#Region " Component Designer generated code "

    ''' <summary>
    ''' The handler is attached after InitializeComponent because Dokument_Anhänge is declared
    ''' without New and stays Nothing until the designer code assigns it. AddHandler on Nothing
    ''' would throw.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler Dokument_Anhänge.Dokument_Anhänge_Click, AddressOf Anlagen_Update

    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Other managed objects are released only when called through Dispose(). On the finalizer
        ' path, disposing is False and they must not be touched.
        If disposing Then
            ' components is Nothing when the designer created no components that need disposing,
            ' so it is checked before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base class is called on both paths so the control's own resources, such as its
        ' window handle, are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer

#End Region

End Class
