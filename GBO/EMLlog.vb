Imports VELLENIA.syKonstanten

''' <summary>
''' Protokoll der abgelegten Mails (Tabelle EMLLOG): welche Mail (EntryID) aus welchem Outlook-Ordner
''' zu welchem Geschäftsfall und Projekt abgelegt wurde.
''' </summary>
Public Class EMLlog
    Public Property EMLid As String = ""
    Public Property EMLfolder As String = ""
    Public Property EMLprojektnr As Long
    Public Property EMLgfnummer As Long
    Public Property EMLeruser As String = ""
    Public Property EMLerda As Date

    ''' <summary>
    ''' Der Protokollsatz einer Mail, Nothing wenn sie noch nicht abgelegt wurde.
    ''' </summary>
    Public Function Read_EMLlog(ByVal nEMLid As String) As EMLlog
        Return LesenEins(Of EMLlog)(gCnn, "SELECT * FROM EMLLOG WHERE EMLid = ?", "EMLLOG", nEMLid)
    End Function

    Public Function Insert_EMLlog(ByVal nEMLlog As EMLlog) As Boolean
        nEMLlog.EMLeruser = gWinUser
        nEMLlog.EMLerda = Now
        Return Einfügen(gCnn, "EMLLOG", nEMLlog)
    End Function

    ''' <summary>
    ''' Schreibt nur Ordner und Projekt (Mail in einen anderen Projektordner verschoben).
    ''' </summary>
    Public Function Update_EMLlog(ByVal nEMLlog As EMLlog) As Boolean
        Return Ändern(gCnn, "EMLLOG", nEMLlog, {"EMLid"}, {"EMLfolder", "EMLprojektnr"})
    End Function
End Class
