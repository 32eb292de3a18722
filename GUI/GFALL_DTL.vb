' Declares part of a Windows Forms user control that imports Crystal Reports namespaces, holds
' Infragistics tab and grid-export components, and keeps form-level state in fields. The
' constructor must build the designer components before it subscribes Anlagen_Update to the
' Dokument_Anhänge_Click event, because the Dokument_Anhänge child exists only after
' InitializeComponent runs.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class GFALL_DTL
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.Dokument_Anhänge.Dokument_Anhänge_Click, AddressOf Anlagen_Update

    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit Dispose, not from the finalizer, while
        ' the base call runs in both cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl

#Region "Global Declares"
    Private lDefaultPrinter As String
    ''' <summary>
    ''' Typed as Object, so every member call on these Office objects is resolved at run time
    ''' through late binding.
    ''' </summary>
    Private WordApp As Object
    Private WordDoc As Object

    Private ExcelApp As Object
    Private ExcelBook As Object
    Private ExcelSheet As Object

    Private IstGeladen As Boolean
    Private BenutzerFürOriginal As String
    Private gSec As String

    Private mRec As GBO.GFALL
    Private gOK As Boolean
    Private gEXIT As Boolean

    Dim kzMail As Boolean = False
    ''' <summary>
    ''' Starts as True, unlike kzMail, which starts as False.
    ''' </summary>
    Private xClose As Boolean = True

    Dim xGFAaktualisieren As Boolean
    Dim yGFAaktualisieren As Boolean

    Dim PDFC As Object
    Private PDFready As Boolean
    Private PDFdone As Boolean
    Private PDFcancel As Boolean

    Private GFemail As Boolean

    Public GFdokument As String

#End Region

End Class
