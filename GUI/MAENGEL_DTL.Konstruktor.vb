' Builds the detail control, hooks the attachment click event to Anlagen_Update once the designer
' setup has run, and frees the designer's component container when disposed.
Imports GBO

Partial Public Class MAENGEL_DTL
    Inherits System.Windows.Forms.UserControl

    Public WithEvents dT As New DataTable
    Public rPJ As New PROJEKT
    Dim PrevMouse As MouseEventArgs = New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0)

    Public Sub New()
        InitializeComponent()
        AddHandler Dokument_Anhänge.Dokument_Anhänge_Click, AddressOf Anlagen_Update
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only on explicit disposal, not when called from
        ' finalization with disposing False.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.

End Class
