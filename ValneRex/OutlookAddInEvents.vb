' Declares an event argument class that carries a WIEDERVORLAGE object, a bit-valued enum of drop
' line positions, and a set of event delegates. Every delegate has the same sender/EventArgs
' signature, so one handler method can serve any of these events.
Imports GBO

Public Class WIEDERVORLAGE_Args
    Inherits EventArgs
    ''' <summary>
    ''' The constructor replaces this default instance, so the getter returns whatever the caller
    ''' passed in, even Nothing.
    ''' </summary>
    Protected mWIEDERVORLAGE As New WIEDERVORLAGE

    Public Sub New(ByVal WIEDERVORLAGE As WIEDERVORLAGE)
        mWIEDERVORLAGE = WIEDERVORLAGE
    End Sub

    Public Function WIEDERVORLAGE_Get() As WIEDERVORLAGE
        Return mWIEDERVORLAGE
    End Function

End Class

''' <summary>
''' The values are distinct bits, so positions can be combined with Or. For example, AboveNode Or
''' BelowNode gives 6, and All is 1 + 2 + 4 = 7.
''' </summary>
Public Enum DropLinePositionEnum
    None = 0
    OnNode = 1
    AboveNode = 2
    BelowNode = 4
    All = 7
End Enum

''' <summary>
''' These take plain EventArgs, so a handler that needs a payload must cast e to the argument type
''' it expects.
''' </summary>
Public Delegate Sub Benutzer_SEL_USRname_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
Public Delegate Sub Top_SEL_TOPprojektnr_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
Public Delegate Sub Projekt_SEL_PJname_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
Public Delegate Sub Gfall_vtl_LST_GFVgfnummer_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
Public Delegate Sub Mvertrag_SEL_MVKvertragsnr_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
Public Delegate Sub Maengel_SLM_MNGid_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
Public Delegate Sub Adresse_SEL_ADsube_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
Public Delegate Sub Adresse_SEL_ADemail_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
Public Delegate Sub eMailversand_Verteiler_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
Public Delegate Sub eMailversand_Anhänge_FLR_Dokument_Click_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
Public Delegate Sub OrdnerTree_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
Public Delegate Sub Ort_SEL_ORTort_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
Public Delegate Sub Gruppe_SEL_GRPbezeichnung_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
Public Delegate Sub Gruppe_SLM_GRPbezeichnung_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
Public Delegate Sub Gruppe_mbr_LST_GRMadnr_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
Public Delegate Sub Bank_SEL_BLZname1_EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
