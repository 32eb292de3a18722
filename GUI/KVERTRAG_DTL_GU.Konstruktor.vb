' Builds the user control, gives it a fresh PROJEKT object, routes attachment clicks to
' Anlagen_Update and frees designer components on disposal.
Imports GBO.PROJEKTTools
Imports GBO.Kvertrag
Imports System.Globalization.CultureInfo
Imports GBO.KONTAKTTools
Imports GBO.FIRMATools

Partial Public Class KVERTRAG_DTL_GU
    Inherits System.Windows.Forms.UserControl

    Public rPJ As GBO.PROJEKT = New GBO.PROJEKT

    Public Sub New()
        InitializeComponent()
        ' The handler is attached after InitializeComponent, which sets up the control's
        ' designer-created parts.
        AddHandler Me.Dokument_Anhänge.Dokument_Anhänge_Click, AddressOf Anlagen_Update
    End Sub

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base Dispose runs whether or not disposing is set.
        MyBase.Dispose(disposing)
    End Sub
End Class
