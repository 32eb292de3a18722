Imports OleDb
Imports VELLENIA.syKonstanten

''' <summary>
''' Werbekampagne / Anfragen-Steuerung (Tabelle KAMP): Medium, Rubrik, Zeitraum und die
''' Telefonnummer bzw. Mailadresse, über die Anfragen der Kampagne zugeordnet werden.
''' </summary>
Public Class KAMP
    ''' <summary>
    ''' Key of a campaign row: Read_KAMP and GetF_KPbezeichnung look a row up by it, and Update_KAMP
    ''' writes back the row it names. Insert_KAMP does not assign it.
    ''' </summary>
    Public Property KPkid As Long
    Public Property KPprojektnr As Long
    Public Property KPbezeichnung As String = ""
    Public Property KPgattung As String = ""
    Public Property KPmedium As String = ""
    Public Property KPrubrik As String = ""
    Public Property KPformat As String = ""
    Public Property KPtel As String = ""
    Public Property KPmail As String = ""
    Public Property KPinout As String = ""
    Public Property KPdatvon As Date
    Public Property KPdatbis As Date
    Public Property KPbemerkungen As String = ""
    ''' <summary>
    ''' KPeruser and KPerda are stamped by Insert_KAMP, KPaeuser and KPaeda by Update_KAMP, each
    ''' with gWinUser and Now.
    ''' </summary>
    Public Property KPeruser As String = ""
    Public Property KPerda As Date
    Public Property KPaeuser As String = ""
    Public Property KPaeda As Date

    ''' <summary>
    ''' Works on the given key alone and ignores the fields of the instance it is called on, so any
    ''' KAMP object, even a new empty one, can read another row.
    ''' </summary>
    Public Function Read_KAMP(ByVal nKPkid As Long) As KAMP
        Return LesenEins(Of KAMP)(gCnn, "SELECT * FROM KAMP WHERE KPkid = ?", "KAMP", nKPkid)
    End Function

    ''' <summary>
    ''' The creator stamp is written into the caller's object, so after the call that object carries
    ''' the user and time that went to AdNeu.
    ''' </summary>
    Public Function Insert_KAMP(ByVal nKAMP As KAMP) As Boolean
        nKAMP.KPeruser = gWinUser
        nKAMP.KPerda = Now
        Return AdNeu(gCnn, "KAMP", nKAMP)
    End Function

    ''' <summary>
    ''' The row is picked by KPkid alone. The change stamp is set on the caller's object before
    ''' AdSchreiben runs.
    ''' </summary>
    Public Function Update_KAMP(ByVal nKAMP As KAMP) As Boolean
        nKAMP.KPaeuser = gWinUser
        nKAMP.KPaeda = Now
        Return AdSchreiben(gCnn, "KAMP", nKAMP, {"KPkid"})
    End Function

    ''' <summary>
    ''' Shared, so no instance is needed. When AdWert yields Nothing the result is "" instead of
    ''' Nothing.
    ''' </summary>
    Public Shared Function GetF_KPbezeichnung(ByVal nKPkid As Long) As String
        Dim o As Object = AdWert(gCnn, "SELECT KPbezeichnung FROM KAMP WHERE KPkid = ?", "KAMP", nKPkid)
        If o Is Nothing Then Return ""
        Return CStr(o)
    End Function
End Class

Public Class KAMPListe
    ''' <summary>
    ''' Holds the rows of the latest Load_KAMP_Liste. Each load replaces the whole list, and before
    ''' the first load it is empty, so Count_KAMP is 0.
    ''' </summary>
    Private mListe As New List(Of KAMP)

    ''' <summary>
    ''' nLimit lands verbatim between SELECT and *, and nWhere after the table name. For example,
    ''' nLimit "" and nWhere "WHERE KPprojektnr = 7 ORDER BY KPdatvon" give "SELECT  * FROM KAMP
    ''' WHERE KPprojektnr = 7 ORDER BY KPdatvon".
    ''' </summary>
    Public Sub Load_KAMP_Liste(ByVal nLimit As String, ByVal nWhere As String)
        mListe = Lesen(Of KAMP)(gCnn, "SELECT " & nLimit & " * FROM KAMP " & nWhere, "KAMP")
    End Sub

    Public ReadOnly Property Count_KAMP As Long
        Get
            Return mListe.Count
        End Get
    End Property

    ''' <summary>
    ''' Positions are 1-based: i = 1 gives the first row and i = Count_KAMP the last. An i of 0, or
    ''' one above the count, makes the List indexer throw.
    ''' </summary>
    Public Function Get_KAMP(ByVal i As Long) As KAMP
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Anfrage (Rückmeldung) zu einer Kampagne (Tabelle KAMPR): Anruf ("T") oder Mail/Portal, mit
''' Absender, Text, Mail/XML und der zugeordneten Adresse bzw. dem Geschäftsfall.
''' </summary>
Public Class KAMPR
    ''' <summary>
    ''' KPRkid and KPRid together form the key used by Read_KAMPR and Update_KAMPR.
    ''' </summary>
    Public Property KPRkid As Long
    Public Property KPRid As Long
    Public Property KPRtyp As String = ""
    Public Property KPRdatum As Date
    Public Property KPRherkunft As String = ""
    Public Property KPRname As String = ""
    Public Property KPRmailtel As String = ""
    Public Property KPRtext As String = ""
    Public Property KPRbemerkungen As String = ""
    Public Property KPRart As String = ""
    Public Property KPRuser As String = ""
    Public Property KPRbereich As String = ""
    Public Property KPRprojektnr As Long
    Public Property KPRadnr As Long
    Public Property KPRgfnummer As Long
    Public Property KPRstatus As String = ""
    Public Property KPRmailbody As String = ""
    Public Property KPRxml As String = ""
    Public Property KPReruser As String = ""
    Public Property KPRerda As Date
    Public Property KPRaeuser As String = ""
    Public Property KPRaeda As Date

    Public Function Read_KAMPR(ByVal nKPRkid As Long, ByVal nKPRid As Long) As KAMPR
        Return LesenEins(Of KAMPR)(gCnn, "SELECT * FROM KAMPR WHERE KPRkid = ? AND KPRid = ?", "KAMPR", nKPRkid, nKPRid)
    End Function

    Public Function Insert_KAMPR(ByVal nKAMPR As KAMPR) As Boolean
        ' A KPRid of 0 means no id has been chosen yet, so a new one is drawn from
        ' A_BO.GetNewRecordID("KPR"). An id the caller already set, such as 15, is kept.
        If nKAMPR.KPRid = 0 Then nKAMPR.KPRid = A_BO.GetNewRecordID("KPR")
        nKAMPR.KPReruser = gWinUser
        nKAMPR.KPRerda = Now
        Return AdNeu(gCnn, "KAMPR", nKAMPR)
    End Function

    Public Function Update_KAMPR(ByVal nKAMPR As KAMPR) As Boolean
        nKAMPR.KPRaeuser = gWinUser
        nKAMPR.KPRaeda = Now
        ' Both key columns are passed, so only the row matching this KPRkid and KPRid pair is
        ' written.
        Return AdSchreiben(gCnn, "KAMPR", nKAMPR, {"KPRkid", "KPRid"})
    End Function
End Class
