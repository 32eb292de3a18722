Imports System.IO
Imports System.Xml

''' <summary>
''' The user's add-in options, written by Pelvetor's user options (BENUTZER_DTL) to
''' gUserApplPath\Pelvetor OutlookAddin.config: OutgoingMail, PelvetorContactsOnly,
''' CheckReceivedByProp ("True"/"False") and the EntryIDs of DoneBox and Outbox1-3.
''' Without the file every option is off and no folder is named.
''' </summary>
Friend Class AddInOptionen
    Public OutgoingMail As Boolean
    Public PelvetorContactsOnly As Boolean
    Public CheckReceivedByProp As Boolean
    Public DoneBox As String = ""
    Public Outbox() As String = {"", "", ""}

    Public Shared Function Lesen(ByVal nDatei As String) As AddInOptionen
        Dim o As New AddInOptionen
        If Not File.Exists(nDatei) Then Return o
        Dim doc As New XmlDocument
        doc.Load(nDatei)
        o.OutgoingMail = Wert(doc, "OutgoingMail") = "True"
        o.PelvetorContactsOnly = Wert(doc, "PelvetorContactsOnly") = "True"
        o.CheckReceivedByProp = Wert(doc, "CheckReceivedByProp") = "True"
        o.DoneBox = Wert(doc, "DoneBox")
        For i As Integer = 0 To 2
            o.Outbox(i) = Wert(doc, "Outbox" & (i + 1))
        Next
        Return o
    End Function

    Private Shared Function Wert(ByVal doc As XmlDocument, ByVal name As String) As String
        Dim n As XmlNode = doc.SelectSingleNode("/Config/" & name)
        If n Is Nothing Then Return ""
        Return n.InnerText.Trim
    End Function
End Class
