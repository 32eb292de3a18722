Imports OleDb
Imports VELLENIA.syKonstanten

''' <summary>
''' Wiedervorlage (Tabelle WIEDERVORLAGE) eines Benutzers zu einem Geschäftsfall, Mangel, Vertrag,
''' Status oder einer Adresse; TMNentryid ist die Outlook-Aufgabe dazu. Neue, geänderte und
''' gelöschte Wiedervorlagen kommen für den Benutzer in die Warteschlange WIEDERVORLAGE_SYNCH
''' (Aktion 1 neu, 2 geändert, 3 gelöscht), die sein Programm nach Outlook überträgt.
''' </summary>
Public Class WIEDERVORLAGE
    Public Property TMNid As Long
    Public Property TMNbenutzer As String = ""
    Public Property TMNart As String = ""
    Public Property TMNgfnummer As Long
    Public Property TMNmngid As Long
    Public Property TMNprojektnr As Long
    Public Property TMNeinheitennr As String = ""
    Public Property TMNadnr As Long
    Public Property TMNkvertragsnr As Long
    Public Property TMNwvertragsnr As Long
    Public Property TMNdatum As Date
    Public Property TMNsubject As String = ""
    Public Property TMNtext As String = ""
    Public Property TMNerledigt As Integer
    Public Property TMNsynch As String = ""
    Public Property TMNentryid As String = ""
    Public Property TMNloek As String = ""
    Public Property TMNeruser As String = ""
    Public Property TMNerda As Date
    Public Property TMNaeuser As String = ""
    Public Property TMNaeda As Date
    Public Property _ADsube As String = ""

    ''' <summary>
    ''' Liest die Wiedervorlage zur Nummer, oder (bei einem nicht numerischen Schlüssel) zur
    ''' EntryID der Outlook-Aufgabe.
    ''' </summary>
    Public Function Read_WIEDERVORLAGE(ByVal nSchlüssel As Object) As WIEDERVORLAGE
        Dim s As String = CStr(If(nSchlüssel, ""))
        If s = "" Then Return Nothing
        If IsNumeric(s) Then
            Return LesenEins(Of WIEDERVORLAGE)(gCnn, "SELECT * FROM WIEDERVORLAGE WHERE TMNid = ?", "WIEDERVORLAGE", CLng(s))
        End If
        Return LesenEins(Of WIEDERVORLAGE)(gCnn, "SELECT * FROM WIEDERVORLAGE WHERE TMNentryid = ?", "WIEDERVORLAGE", s)
    End Function

    Public Function Insert_WIEDERVORLAGE(ByVal nWIEDERVORLAGE As WIEDERVORLAGE) As Boolean
        If nWIEDERVORLAGE.TMNid = 0 Then nWIEDERVORLAGE.TMNid = A_BO.GetNewRecordID("TMN")
        nWIEDERVORLAGE.TMNeruser = gWinUser
        nWIEDERVORLAGE.TMNerda = Now
        If Not AdNeu(gCnn, "WIEDERVORLAGE", nWIEDERVORLAGE) Then Return False
        Return Synchronisieren(nWIEDERVORLAGE, "1")
    End Function

    Public Function Update_WIEDERVORLAGE(ByVal nWIEDERVORLAGE As WIEDERVORLAGE) As Boolean
        nWIEDERVORLAGE.TMNaeuser = gWinUser
        nWIEDERVORLAGE.TMNaeda = Now
        If Not AdSchreiben(gCnn, "WIEDERVORLAGE", nWIEDERVORLAGE, {"TMNid"}) Then Return False
        If nWIEDERVORLAGE.TMNentryid = "" Then Return True
        Return Synchronisieren(nWIEDERVORLAGE, If(nWIEDERVORLAGE.TMNloek = "*", "3", "2"))
    End Function

    ''' <summary>
    ''' Übernimmt Änderungen aus Outlook (ohne neue Warteschlange).
    ''' </summary>
    Public Function Update_WIEDERVORLAGE_OL(ByVal nWIEDERVORLAGE As WIEDERVORLAGE) As Boolean
        nWIEDERVORLAGE.TMNaeuser = gWinUser
        nWIEDERVORLAGE.TMNaeda = Now
        Return AdSchreiben(gCnn, "WIEDERVORLAGE", nWIEDERVORLAGE, {"TMNid"})
    End Function

    ''' <summary>
    ''' Die Aufgabe wurde in Outlook gelöscht: die Wiedervorlage wird entfernt.
    ''' </summary>
    Public Function Delete_WIEDERVORLAGE_OL(ByVal nWIEDERVORLAGE As WIEDERVORLAGE) As Boolean
        Return Ausführen(gCnn, "DELETE FROM WIEDERVORLAGE WHERE TMNid = ?", "WIEDERVORLAGE", nWIEDERVORLAGE.TMNid)
    End Function

    ''' <summary>
    ''' Für den eigenen Benutzer mit Outlook-Abgleich geht die Änderung gleich nach Outlook, sonst
    ''' in die Warteschlange des Benutzers.
    ''' </summary>
    Private Function Synchronisieren(ByVal nWV As WIEDERVORLAGE, ByVal nAktion As String) As Boolean
        If gWVOutlook AndAlso String.Equals(nWV.TMNbenutzer, gWinUser, StringComparison.OrdinalIgnoreCase) Then
            If A_BO.Wiedervorlage_Outlook(nWV, If(nAktion = "1", "N", If(nAktion = "2", "A", "L"))) Then Return True
        End If
        Dim s As New WIEDERVORLAGE_SYNCH With {.TMSid = nWV.TMNid, .TMSbenutzer = nWV.TMNbenutzer, .TMSbenutzervon = gWinUser,
                                              .TMSaktion = nAktion, .TMSentryid = nWV.TMNentryid}
        Return AdNeu(gCnn, "WIEDERVORLAGE_SYNCH", s)
    End Function
End Class

Public Class WIEDERVORLAGEListe
    Private mListe As New List(Of WIEDERVORLAGE)

    ''' <summary>
    ''' Wiedervorlagen zum WHERE-Text (das dritte Argument hat keine Wirkung).
    ''' </summary>
    Public Sub Load_WIEDERVORLAGE_Liste(ByVal nLimit As String, ByVal nWhere As String, Optional ByVal nOhneWirkung As Boolean = False)
        mListe = Lesen(Of WIEDERVORLAGE)(gCnn, "SELECT " & nLimit & " WIEDERVORLAGE.*, (SELECT ADsube FROM ADRESSE WHERE ADadnr = WIEDERVORLAGE.TMNadnr) AS _ADsube" &
                                         " FROM WIEDERVORLAGE " & nWhere, "WIEDERVORLAGE")
    End Sub

    Public ReadOnly Property Count_WIEDERVORLAGE As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_WIEDERVORLAGE(ByVal i As Long) As WIEDERVORLAGE
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Warteschlange der Outlook-Abgleiche (Tabelle WIEDERVORLAGE_SYNCH): Wiedervorlage, Benutzer,
''' auslösender Benutzer, Aktion (1 neu, 2 geändert, sonst löschen) und EntryID.
''' </summary>
Public Class WIEDERVORLAGE_SYNCH
    Public Property TMSid As Long
    Public Property TMSbenutzer As String = ""
    Public Property TMSbenutzervon As String = ""
    Public Property TMSaktion As String = ""
    Public Property TMSentryid As String = ""

    Public Function Delete_WIEDERVORLAGE_SYNCH(ByVal nSYNCH As WIEDERVORLAGE_SYNCH) As Boolean
        Return Ausführen(gCnn, "DELETE FROM WIEDERVORLAGE_SYNCH WHERE TMSid = ? AND TMSbenutzer = ? AND TMSaktion = ?", "WIEDERVORLAGE_SYNCH",
                         nSYNCH.TMSid, nSYNCH.TMSbenutzer, nSYNCH.TMSaktion)
    End Function
End Class

Public Class WIEDERVORLAGE_SYNCHListe
    Private mListe As New List(Of WIEDERVORLAGE_SYNCH)

    ''' <summary>
    ''' Einträge zum WHERE-Text (das dritte Argument hat keine Wirkung).
    ''' </summary>
    Public Sub Load_WIEDERVORLAGE_SYNCH_Liste(ByVal nLimit As String, ByVal nWhere As String, Optional ByVal nOhneWirkung As Boolean = False)
        mListe = Lesen(Of WIEDERVORLAGE_SYNCH)(gCnn, "SELECT " & nLimit & " * FROM WIEDERVORLAGE_SYNCH " & nWhere, "WIEDERVORLAGE_SYNCH")
    End Sub

    Public ReadOnly Property Count_WIEDERVORLAGE_SYNCH As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_WIEDERVORLAGE_SYNCH(ByVal i As Long) As WIEDERVORLAGE_SYNCH
        Return mListe(i - 1)
    End Function
End Class
