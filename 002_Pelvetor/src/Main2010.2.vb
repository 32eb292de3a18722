Imports System.Threading

Partial Public Class Main2010
    Inherits System.Windows.Forms.Form

    Friend WithEvents CTL_Eingangsrechnungen As Pelvetor.CTL_Eingangsrechnungen
    Friend WithEvents CTL_Projekte_KM As Pelvetor.CTL_Projekte_KM
    Friend WithEvents CTL_Werkverträge As Pelvetor.CTL_Werkverträge
    Friend WithEvents CTL_Gewerk_Vorlage As Pelvetor.CTL_Gewerk_Vorlage
    Friend WithEvents CTL_Währungen As Pelvetor.CTL_Währungen
    Friend WithEvents CTL_Einbehalte As Pelvetor.CTL_Einbehalte
    Friend WithEvents CTL_Geschäftsfall_V As Pelvetor.CTL_Geschäftsfall_V
    Friend WithEvents CTL_Zahlplan As Pelvetor.CTL_Zahlplan
    Friend WithEvents CTL_FIBUdetail As Pelvetor.CTL_FIBU_Detail
    Friend WithEvents CTL_eBanking As Pelvetor.CTL_eBanking
    Friend WithEvents CTL_Projekte_MV As Pelvetor.CTL_Projekte_MV
    Friend WithEvents CTL_ER_BUCH As Pelvetor.CTL_ER_BUCH
    Friend WithEvents CTL_Logdatei As Pelvetor.CTL_Logdatei
    Friend WithEvents CTL_Zahlungen As Pelvetor.CTL_Zahlungen

    Friend WithEvents UltraRibbonCustomizationProvider1 As Infragistics.Win.SupportDialogs.RibbonCustomizationProvider.UltraRibbonCustomizationProvider
    Friend WithEvents AppStylistRuntime1 As Infragistics.Win.AppStyling.Runtime.AppStylistRuntime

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

    ''' <summary>
    ''' These are Windows Forms timers, so their Tick handlers run on the UI thread and may touch
    ''' controls directly.
    ''' </summary>
    Friend WithEvents SynchWiedervorlagen As System.Windows.Forms.Timer
    Friend WithEvents LogoutTimer As System.Windows.Forms.Timer
    Friend WithEvents SynchOutlook As System.Windows.Forms.Timer
    Private components As System.ComponentModel.IContainer
    Private tSplash As Thread

End Class
