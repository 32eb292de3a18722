' Builds the user control by initializing its designer components, then routes Dokument_Anhänge
' click events to Anlagen_Update.
Imports GBO.Basis.MsgBoxOptionEnumeration
Imports GBO.Basis
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient

Partial Public Class ADRESSE_DTL

    Inherits System.Windows.Forms.UserControl

    Dim dt As New DataTable
    Dim dtF As New DataTable

    ''' <summary>
    ''' WithEvents lets Handles clauses in the partial class bind to tbn's events.
    ''' </summary>
    Private WithEvents tbn As TaskBarNotifier

    Public Sub New()
        InitializeComponent()
        AddHandler Dokument_Anhänge.Dokument_Anhänge_Click, AddressOf Anlagen_Update
    End Sub

End Class
