' Declares state for a user control: a GBO.ADRESSE record, public fields that other code can set,
' Word objects typed as Object, and Boolean flags that start as False.
Imports GBO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ADRESSE_DTL
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private gSec As String

    Private mRec As GBO.ADRESSE

    ''' <summary>
    ''' These are public, so code outside the control can read or overwrite them directly.
    ''' </summary>
    Public newADNR As Long
    Public newSUBE As String
    Public newTel As String
    Public newMail As String
    Public newVName As String
    Public newFName As String

    Private kzFirma As String

    Private PlugInInt As Boolean

    ''' <summary>
    ''' Because these are typed as Object, they carry no compile-time type, so calls on them are
    ''' resolved at run time.
    ''' </summary>
    Private WordApp As Object
    Private WordDoc As Object

    Private IstGeladen As Boolean
    ''' <summary>
    ''' These flags are False until other code sets them.
    ''' </summary>
    Private TabdataGRM As Boolean
    Private TabdataAD2 As Boolean
    Private TabdataINT As Boolean
    Private TabdataFLD As Boolean


    Public rTST2insert As GBO.TOP_STATUS

    Private xAbsage As Boolean
End Class
