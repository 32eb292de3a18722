Partial Public Class WVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Field initializers run before the constructor body, so these objects exist before any
    ''' handler attached in New can fire.
    ''' </summary>
    Private dlWV As New GBO.DOKVLListe()
    Private dlNT As New GBO.DOKVLListe()
    Private rPJ As New GBO.PROJEKT()
    ''' <summary>
    ''' Starts as a no-button event at 0,0, so PrevMouse is never Nothing before the first real
    ''' mouse event and can be read without a null check.
    ''' </summary>
    Private PrevMouse As New System.Windows.Forms.MouseEventArgs(System.Windows.Forms.MouseButtons.None, 0, 0, 0, 0)

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie nach dem Aufruf von InitializeComponent() Initialisierungen hinzu.
        AddHandler Dokument_Anhänge.Dokument_Anhänge_Click, AddressOf Anlagen_Update
        ' These handlers are attached only after InitializeComponent, because that call creates
        ' the controls; attaching earlier would find the fields still Nothing.
        AddHandler Wvertrag_nachtrag_LST_WVNwvnr2.Wvertrag_nachtrag_LST_WVNwvnr_Click, AddressOf Nachtrag_Update

    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose; when called from the
        ' finalizer they may already be finalized and must not be touched.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths so the UserControl always releases its own handle and
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
