''' <summary>
''' Hosts the place list in one dock pane titled "Orte", without a close button.
''' </summary>
Public Class CTL_Orte
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form-Designer generierter Code "

    'Das Windows Form-Designer benötigt den folgenden Konstruktor.
    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

#End Region

End Class
