Imports GBT
Imports CAPI
Imports GBO
Imports CKG
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports CKG.Dokumentation
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports Microsoft.Office.Interop.Outlook

Imports System.Windows.Forms.Application


Partial Public Class MAENGEL_DTL

    Private gSec As String
    Private mRec As GBO.MAENGEL
    Private nclosed As Boolean

    Private nGFnummer As Long

    Private MangelErstellt As Boolean

    Private cmbLagen() As String

    Private xREoffen As Double
    Private TabdataGF As Boolean
    Private IstGeladen As Boolean

    ''' <summary>
    ''' Typed as Object, so calls on these fields bind at run time, not against the Word interop
    ''' types.
    ''' </summary>
    Private WordApp As Object
    Private WordDoc As Object

    Private OutDrag As Boolean


End Class
