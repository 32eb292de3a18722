' Defines a Windows Forms user control for sending e-mail. It holds three selector objects for
' addresses, groups and attachments, public fields for the message's project, unit, subject, body,
' recipients and attachments, and one private DataTable per list kind. The constructor builds the
' designer controls, and Dispose releases the designer's component container before the base
' control.
Imports Infragistics.Win
Imports GBO

Partial Public Class eMailversand
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The selectors are created with the control and declared WithEvents, so any Handles clauses
    ''' on these fields attach when they are assigned.
    ''' </summary>
    Public WithEvents AdresseSELev As New Adresse_SEL_ADsube
    Public WithEvents GruppeSELev As New Gruppe_SEL_GRPbezeichnung
    Public WithEvents MivilorSELev As New eMailversand_Anhänge_FLR

    Public lProjektnr As Long
    Public lEinheitennr As String
    Public lSubject As String
    Public lBody As String
    Public lMangelId As Long
    Public lKategorie As String
    Public lKlasse As String
    ''' <summary>
    ''' Each of these tables starts empty.
    ''' </summary>
    Private dTO As New DataTable
    Private dCC As New DataTable
    Private dBCC As New DataTable
    Private dATT As New DataTable
    Private dKOP As New DataTable
    Private xSwitch As String
    Public lAdresse As Long
    Public lTO As String
    Public lCC As String
    Public lBCC As String
    ''' <summary>
    ''' lATT starts as an empty list, while lTO, lCC, lBCC and lKOP are strings that start as
    ''' Nothing.
    ''' </summary>
    Public lATT As New ArrayList
    Public lKOP As String
    Public ForwardMail As String
    Friend WithEvents txtGFvertraulich As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtEinheitennr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Public lVertraulich As String

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components may be Nothing if the designer added none, and disposing is False on
        ' finalizer calls, when managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
