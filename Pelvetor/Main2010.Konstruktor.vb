Imports System.Threading

Partial Public Class Main2010
    Inherits System.Windows.Forms.Form

#Region "Private Variables"
    Private ProjektPST As Long = -1
    Private ProjektPJD As Long = -1
    Private ProjektBG As Long = -1
    Private ProjektMVZ As Long = -1

    Public Sub New()

        ' The licences are registered before InitializeComponent, so they are in place before the
        ' form builds any imaging or PDF component.
        Vintasoft.Imaging.ImagingGlobalSettings.RegisterImaging("Jane Example", "licensee@mail.example", "YOUR-IMAGING-LICENSE-KEY")

        Vintasoft.Imaging.ImagingGlobalSettings.RegisterPdfReader("YOUR-PDF-READER-LICENSE-KEY")

        Vintasoft.Imaging.ImagingGlobalSettings.RegisterPdfWriter("YOUR-PDF-WRITER-LICENSE-KEY")

        Vintasoft.Imaging.ImagingGlobalSettings.RegisterJbig2("YOUR-JBIG2-LICENSE-KEY")

        Vintasoft.Imaging.ImagingGlobalSettings.RegisterJpeg2000("YOUR-JPEG2000-LICENSE-KEY")

        ' Wird bei DEBUG nicht benötigt, bei Release aber schon.
#If Not Debug Then
        ' Um den Splash Screen aufzurufen.
        tSplash = New Threading.Thread(AddressOf SplashScreen)
        ' Release builds only: the splash runs on its own thread so it can show while
        ' InitializeComponent builds this form.
        tSplash.Start()
#End If

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' components stays Nothing if the designer added no components, so the check avoids a
            ' null call.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs for both disposing values so the base form's own cleanup is never skipped.
        MyBase.Dispose(disposing)
    End Sub

#End Region


End Class
