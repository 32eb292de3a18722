' Declares the designer-side part of a user control: its component container, a tab control with a
' shared controls page, private fields, the constructor and disposal.
Imports GUI.Utils
Imports System.Drawing.Drawing2D
Partial Public Class AR_DTL
    Inherits System.Windows.Forms.UserControl

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage

#Region "Variablen"
    Private gSec As String
    Private mRec As GBO.AR

    ''' <summary>
    ''' Created at declaration with no buttons and zero coordinates, so it is never Nothing.
    ''' </summary>
    Private PrevMouse As New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0)
    Private OutDrag As Boolean
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True; the base call runs either way.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
