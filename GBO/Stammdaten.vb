Imports VELLENIA.syKonstanten

''' <summary>
''' Bank (Tabelle BANK, Schlüssel Bankleitzahl BLZblz).
''' </summary>
Public Class BANK
    Public Property BLZblz As String = ""
    Public Property BLZBIC As String = ""
    Public Property BLZname1 As String = ""
    Public Property BLZname2 As String = ""
    Public Property BLZland As String = ""
    Public Property BLZplz As String = ""
    Public Property BLZort As String = ""

    Public Function Read_BANK(ByVal nBlz As String) As BANK
        Return LesenEins(Of BANK)(gCnn, "SELECT * FROM BANK WHERE BLZblz = ?", "BANK", nBlz)
    End Function

    Public Function Insert_BANK(ByVal nBANK As BANK) As Boolean
        Return Einfügen(gCnn, "BANK", nBANK)
    End Function

    Public Function Update_BANK(ByVal nBANK As BANK) As Boolean
        Return Ändern(gCnn, "BANK", nBANK, {"BLZblz"})
    End Function
End Class

''' <summary>
''' Ort zu Land und Postleitzahl (Tabelle ORT).
''' </summary>
Public Class ORT
    Public Property ORTland As String = ""
    Public Property ORTplz As String = ""
    Public Property ORTort As String = ""

    Public Function Read_ORT(ByVal nLand As String, ByVal nPlz As String) As ORT
        Return LesenEins(Of ORT)(gCnn, "SELECT * FROM ORT WHERE ORTland = ? AND ORTplz = ?", "ORT", nLand, nPlz)
    End Function

    Public Function Insert_ORT(ByVal nORT As ORT) As Boolean
        Return Einfügen(gCnn, "ORT", nORT)
    End Function

    Public Function Update_ORT(ByVal nORT As ORT) As Boolean
        Return Ändern(gCnn, "ORT", nORT, {"ORTland", "ORTplz"})
    End Function

    ''' <summary>
    ''' Der Ort zur Postleitzahl, "" wenn er nicht bekannt ist.
    ''' </summary>
    Public Shared Function GetF_ORTort(ByVal nLand As Object, ByVal nPlz As Object) As String
        Dim o As ORT = New ORT().Read_ORT(CStr(If(nLand, "")), CStr(If(nPlz, "")))
        If o Is Nothing Then Return ""
        Return o.ORTort
    End Function
End Class

''' <summary>
''' Protokoll der Dokumente, die in die Cloud gestellt oder dort geändert wurden (Tabelle CLOUD).
''' </summary>
Public Class CLOUD
    Public Property CLDid As Long
    Public Property CLDstoreid As Long
    Public Property CLDprojektnr As Long
    Public Property CLDtext As String = ""
    Public Property CLDuser As String = ""
    Public Property CLDdate As Date
    Public Property CLDstatus As String = ""

    Public Function Insert_CLOUD(ByVal nCLOUD As CLOUD) As Boolean
        Return Einfügen(gCnn, "CLOUD", nCLOUD)
    End Function
End Class

''' <summary>
''' Platzhalterwerte für eine Nachricht (z.B. die Reservierungsbestätigung): Projekt, die erste
''' Wohnung und der erste Stellplatz der Reservierung.
''' </summary>
Public Class MSGparms
    Public Property Projektnr As Long
    Public Property Projektcode As String = ""
    Public Property Projektbezeichnung As String = ""
    Public Property Einheit1 As String = ""
    Public Property Einheit1Art As String = ""
    Public Property Einheit2 As String = ""
    Public Property Einheit2Art As String = ""
    Public Property Resdat As String = ""
End Class

''' <summary>
''' Datenobjekt der Kontoanzeige, das KONTOAZ_Args weiterreicht.
''' </summary>
Public Class KONTOAZ
End Class
