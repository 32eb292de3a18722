Partial Public Class KVERTRAG_NEW
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' These initializers run before the constructor body, so the lists and the table exist even
    ''' before InitializeComponent and are never Nothing unless reassigned.
    ''' </summary>
    Dim mTOPListe As New GBO.TOPSListe 'die inme vertrag vorhandene Tops
    Dim colTops As New ArrayList 'temp collection für das Laden und Wechseln der vertraege, kann keine Tops in neuem vertrag enthalten
    Dim colTopsW As New ArrayList 'contains all tops
    Dim colTopsP As New ArrayList 'contains all tops Partner
    Dim dT As New DataTable    'datatable mit periodischen TOP- leist. Daten
    Dim rPJ As New GBO.PROJEKT

    ''' <summary>
    ''' InitializeComponent creates every WithEvents control below; until it runs they are all
    ''' Nothing, so no code in the constructor may touch them before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on the explicit Dispose path; during finalization the other
        ' managed objects may already have been collected.
        If disposing Then
            ' The components container stays Nothing when the designer has added nothing that
            ' needs disposal.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths so the control's window handle and child controls are
        ' always released.
        MyBase.Dispose(disposing)
    End Sub




End Class
