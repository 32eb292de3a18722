' Holds the state of a Windows Forms user control: a GBO.MIVILOR record and a GBO.PROJEKT instance
' created with each control, private context and file fields, public result fields, and the
' Infragistics tab, header and button controls. The constructor builds the controls, and Dispose
' releases the component container before the base control.
Imports GBO.Enumerations
Partial Public Class MIVILOR_DTL
    Inherits System.Windows.Forms.UserControl

    Dim gSec As String

    ''' <summary>
    ''' Created with each control instance, so no two controls share a record object.
    ''' </summary>
    Private mRec As New GBO.MIVILOR

    Private rPJ As New GBO.PROJEKT
    Private lBereich As String
    Private lProjektnr As Long
    Private lKeylong As Long
    Private lKeystring As String
    Private lKeystring2 As String
    Private lKeystring3 As String
    Private lTitel As String
    Private lStoreId As Long

    Private lFileOrig As String
    Private lFilename As String
    Private lReplace As Long
    Private lBenutzerFreigabe As SortedList


    ''' <summary>
    ''' Public result fields that any holder of the control can read or overwrite; they stay Nothing
    ''' or 0 until assigned.
    ''' </summary>
    Public ErgFilename As String
    Public ErgFileOrig As String
    Public ErgFileType As String
    Public ErgStoreid As Long

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblSTfiletype As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtSTfiletype As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtSTfreiusr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtSTfreidat As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblSThash As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl

    Private cmdDocFreigabeClicked As Boolean
    Private cmdDocFreigabeKommentar As String

    ''' <summary>
    ''' Field initializers such as mRec and rPJ run before this body, so they already exist when
    ''' InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only on explicit disposal; when disposing is False,
        ' just the base call runs.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths, so the base UserControl always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
