' Sets up the user control: it builds the designer components, then routes click events from the
' attachments control and two contract list controls to Anlagen_Update, Einheiten_Update and
' Indexierung_Update, and frees the component container on disposal.
Imports System.Windows.Forms
Imports Infragistics.Win
Partial Public Class Mvertrag_DTL
    Inherits System.Windows.Forms.UserControl

    Private rPJ As GBO.PROJEKT = New GBO.PROJEKT
    Private dlMV As GBO.DOKVLListe = New GBO.DOKVLListe

    Private LoadData As Boolean = False
    Private xClose As Boolean = True
    ''' <summary>
    ''' Starts as an event with no button, zero clicks and position 0,0, so it is never Nothing
    ''' before its first assignment.
    ''' </summary>
    Private PrevMouse As MouseEventArgs = New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0)

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached after InitializeComponent because the child controls exist only
        ' once it has run.
        AddHandler Me.Dokument_Anhänge.Dokument_Anhänge_Click, AddressOf Anlagen_Update
        AddHandler Mvertrag_top_LST_MVTvertragsnr1.Mvertrag_top_LST_MVTvertragsnr_Click, AddressOf Einheiten_Update
        AddHandler Mvertrag_IDX_LST_MVIvertragsnr2.Mvertrag_IDX_LST_MVIvertragsnr_Click, AddressOf Indexierung_Update
    End Sub

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The container can be Nothing when the designer created no components.
            If Not (components Is Nothing) Then components.Dispose()
        End If
        ' Runs whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

End Class
