' Holds the state and designer-declared controls of a Windows Forms user control whose only
' behaviour here is construction and disposal. The constructor calls InitializeComponent to build
' the controls, and Dispose releases the components container before handing off to the base
' class. The many private fields are declared but are not yet read or written by any code shown.
#Region "Option statements"
Option Explicit On
Option Strict On
#End Region

#Region "Imports statements"

#End Region

Partial Public Class Listendruck
    Inherits System.Windows.Forms.UserControl

#Region "private constants"

#End Region

#Region "public delegates"

#End Region

#Region "public events"

#End Region

#Region "private attributes"

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private gSec As String
    Private lListbereich As String
    Private lProjektnr As Long
    Private lAdnr As Long
    Private lKVertragsnr As Long
    Private lDl As DataTable
    Private lGFVgfnummer As Long
    ''' <summary>
    ''' AccApp, PDFC and BIO are typed As Object, and Option Strict On forbids late binding, so any
    ''' member call on them needs a cast, CallByName or reflection.
    ''' </summary>
    Private AccApp As Object
    Private PDFC As Object
    Private PDFready As Boolean
    Private PDFdone As Boolean
    Private PDFcancel As Boolean
    Private BIO As Object

    Private Selektionen As String
    Private SelProjektnr As Long
    Private SelEinheitennr As Boolean
    Private SelAdressnr As Boolean
    Private SelKVertragsnr As Long
    Private SelMonat As Boolean
    Private SelDatum As Long
    Private SelBrutto As Boolean
    Private SelJahr As Boolean
    Private SelBaulos As Boolean
    Private SelZuständig As Boolean
    Private SelNurOffen As Boolean
    Private SelArbeiten As Boolean
    Private SelectSubreports As String

    ''' <summary>
    ''' These input fields share names with the selection fields above but not always their types:
    ''' SelDatum is Long while InpDatum is Boolean. Copying a value between the two groups therefore
    ''' needs an explicit conversion.
    ''' </summary>
    Private Eingabe As String
    Private InpProjektnr As Long
    Private InpEinheitennr As Boolean
    Private InpAdressnr As Boolean
    Private InpKVertragsnr As Long
    Private InpMonat As Boolean
    Private InpDatum As Boolean
    Private InpBrutto As Boolean
    Private InpJahr As Boolean
    Private InpBaulos As Boolean
    Private InpZuständig As Boolean
    Private InpNurOffen As Boolean
    Private InpArbeiten As Boolean

    ''' <summary>
    ''' Some strings start as "" while xDatVon, xDatBis and xFoto start as Nothing. Calling a member
    ''' such as Length on those three throws until they are assigned.
    ''' </summary>
    Private xTitel As String = ""
    Private xReporttitel As String = ""
    Private xSelect As String = ""
    Private xDatVon As String
    Private xDatBis As String
    Private xWhere As String = ""
    Private xSeldatum As String = ""
    Private xFoto As String
    Private xBauherr As String = ""
    ''' <summary>
    ''' The ArrayList is untyped, so under Option Strict each element must be cast when read.
    ''' </summary>
    Private lstMIVILOR As New ArrayList
    Private IstGeladen As Boolean

    Private ExcelApp As Object
    Private ExcelBook As Object
    Private ExcelSheet As Object
    ''' <summary>
    ''' The table is created with no columns, so columns must be added before rows.
    ''' </summary>
    Private UserPrinters As New DataTable
    Private UserDefaultPrinter As String
    Private rPJ As New GBO.PROJEKT
#End Region

#Region "properties"
    ''' <summary>
    ''' WithEvents lets handlers bind to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblSelPJAselect2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSelPJAselect2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblSelMvertragsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSelMvertragsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox

#End Region

#Region "constructor"

    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

#Region "private methods"

#End Region

#Region "protected methods"

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose. On the finalizer path,
        ' where disposing is False, they are left alone.
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases so the control's own handle is released.
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region "public methods"

#End Region

#Region "private functions"

#End Region

#Region "public functions"

#End Region

End Class
