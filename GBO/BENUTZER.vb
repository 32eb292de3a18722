Imports VELLENIA.syKonstanten

''' <summary>
''' Benutzer (Tabelle BENUTZER der Firmendatenbank): Anmeldename USRbenutzer, Rechte USRber* ("0"
''' keine, "1" lesen, "2" ändern), Anmeldedaten USRlogindata der laufenden Sitzung.
''' </summary>
Public Class BENUTZER
    ''' <summary>
    ''' Key of the user row: every read below filters on it, and every update passes it to Ändern as
    ''' the key column.
    ''' </summary>
    Public Property USRbenutzer As String = ""
    Public Property USRname As String = ""
    Public Property USRkurzz As String = ""
    Public Property USRpassword As String = ""
    Public Property USRemail As String = ""
    Public Property USRabteilung As String = ""
    Public Property USRkategorie As String = ""
    Public Property USRland As String = ""
    Public Property USRdrucker As String = ""
    Public Property USRtapiline As String = ""
    Public Property USRmailsig As String = ""
    Public Property USRmailsubject As String = ""
    Public Property USRinfo As String = ""
    Public Property USRunterschrift As String = ""
    Public Property USRpdf As String = ""
    Public Property USRwvctl As String = ""
    Public Property USRdokklasse As String = ""
    Public Property USRbereich As String = ""
    Public Property USRbereichStd As String = ""
    Public Property USRvertraulich As String = ""
    Public Property USRcontactFolder As String = ""
    Public Property USRcontactSelect As String = ""
    Public Property USRstyle As String = ""
    Public Property USRlickey As String = ""
    Public Property USRlickey2 As String = ""
    ''' <summary>
    ''' Written by Update_BENUTZER_login. Update_BENUTZER leaves it out of its column list, together
    ''' with USRlastlogin, USRreset and the creation stamp.
    ''' </summary>
    Public Property USRlogindata As String = ""
    ''' <summary>
    ''' Among the update methods, only Update_BENUTZER_reset writes this column.
    ''' </summary>
    Public Property USRreset As String = ""
    Public Property USRberadresse As String = ""
    Public Property USRberar As String = ""
    Public Property USRberbasis As String = ""
    Public Property USRberbenutzer As String = ""
    Public Property USRbercrm As String = ""
    Public Property USRberdb1 As String = ""
    Public Property USRberelba As String = ""
    Public Property USRberer As String = ""
    Public Property USRbererbuch As String = ""
    Public Property USRberERctl As String = ""
    Public Property USRberERfrei As String = ""
    Public Property USRberkvertrag As String = ""
    Public Property USRbermaengel As String = ""
    Public Property USRbermietverwaltung As String = ""
    Public Property USRberportal As String = ""
    Public Property USRberprojekt As String = ""
    Public Property USRberreport As String = ""
    Public Property USRbersperrePR As String = ""
    Public Property USRbersperreVK As String = ""
    Public Property USRbersystem As String = ""
    Public Property USRberwvertrag As String = ""
    Public Property USRcbot1 As String = ""
    Public Property USRcbot2 As String = ""
    Public Property USRcgridh1 As String = ""
    Public Property USRcgridh2 As String = ""
    Public Property USRcgridr As String = ""
    Public Property USRchdr1 As String = ""
    Public Property USRchdr2 As String = ""
    Public Property USRctab1 As String = ""
    Public Property USRctab2 As String = ""
    Public Property USRctaba1 As String = ""
    Public Property USRctaba2 As String = ""
    Public Property USRctabc1 As String = ""
    Public Property USRctabc2 As String = ""
    Public Property USRloek As String = ""
    Public Property USReruser As String = ""
    Public Property USRaeuser As String = ""
    ''' <summary>
    ''' Unlike the other login columns, it is in both update lists, so a general save and a login
    ''' save both write it.
    ''' </summary>
    Public Property USRprojektnr As Long
    Public Property USRwvoutlook As Boolean
    Public Property USRinaktiv As Boolean
    Public Property USRlastlogin As Date
    Public Property USRerda As Date
    Public Property USRaeda As Date

    ''' <summary>
    ''' Liest den Benutzer; nCnn ist eine andere Verbindung (z.B. gCnnThread), sonst gilt gCnn.
    ''' </summary>
    Public Function Read_BENUTZER(ByVal nBenutzer As String, Optional ByVal nCnn As Object = Nothing) As BENUTZER
        ' GetF_USRname treats a Nothing result as an unknown user.
        Return LesenEins(Of BENUTZER)(Verbindung(nCnn, gCnn), "SELECT * FROM BENUTZER WHERE USRbenutzer = ?", "BENUTZER", nBenutzer)
    End Function

    ''' <summary>
    ''' Nur die Anmeldedaten, für die regelmäßige Prüfung der laufenden Sitzung.
    ''' </summary>
    Public Function Read_BENUTZER_login(ByVal nBenutzer As String) As BENUTZER
        ' Always runs on gCnn, and only four columns are queried, so the other properties of the
        ' result are not read from the table.
        Return LesenEins(Of BENUTZER)(gCnn, "SELECT USRbenutzer, USRlogindata, USRlastlogin, USRprojektnr FROM BENUTZER WHERE USRbenutzer = ?", "BENUTZER", nBenutzer)
    End Function

    Public Function Insert_BENUTZER(ByVal nBENUTZER As BENUTZER) As Boolean
        ' Stamps the passed object itself, so the caller's instance keeps the creation user and
        ' time even if Einfügen returns False.
        nBENUTZER.USReruser = gWinUser
        nBENUTZER.USRerda = Now
        Return Einfügen(gCnn, "BENUTZER", nBENUTZER)
    End Function

    Public Function Update_BENUTZER(ByVal nBENUTZER As BENUTZER) As Boolean
        ' The change stamp stays in the column list below, so it is saved with the rest.
        nBENUTZER.USRaeuser = gWinUser
        nBENUTZER.USRaeda = Now
        ' The last argument is every BENUTZER column from Spalten except login data, last login,
        ' reset and the creation stamp. The match ignores case, so a column reported as
        ' usrlogindata is still dropped. A profile save therefore cannot overwrite what the login
        ' check or the reset wrote.
        Return Ändern(gCnn, "BENUTZER", nBENUTZER, {"USRbenutzer"},
                      Spalten(gCnn, "BENUTZER").Where(Function(s) Not {"USRlogindata", "USRlastlogin", "USRreset", "USReruser", "USRerda"}.Contains(s, StringComparer.OrdinalIgnoreCase)).ToArray)
    End Function

    ''' <summary>
    ''' Schreibt Anmeldedaten, letzte Anmeldung und letztes Projekt der Sitzung.
    ''' </summary>
    Public Function Update_BENUTZER_login(ByVal nBENUTZER As BENUTZER) As Boolean
        ' Writes the columns that Read_BENUTZER_login reads, with USRbenutzer as the key. No
        ' timestamp is set here, so the caller fills USRlastlogin.
        Return Ändern(gCnn, "BENUTZER", nBENUTZER, {"USRbenutzer"}, {"USRlogindata", "USRlastlogin", "USRprojektnr"})
    End Function

    Public Function Update_BENUTZER_reset(ByVal nBENUTZER As BENUTZER) As Boolean
        ' Writes USRreset alone, keyed on the user name.
        Return Ändern(gCnn, "BENUTZER", nBENUTZER, {"USRbenutzer"}, {"USRreset"})
    End Function

    Public Shared Function GetF_USRname(ByVal nBenutzer As String) As String
        ' Shared, so it builds a throwaway instance to reach Read_BENUTZER; with no connection
        ' passed, gCnn is used.
        Dim b As BENUTZER = New BENUTZER().Read_BENUTZER(nBenutzer)
        ' An unknown user gives an empty string, not Nothing.
        If b Is Nothing Then Return ""
        Return b.USRname
    End Function
End Class

Public Class BENUTZERListe
    ''' <summary>
    ''' Replaced by each load; before the first one it is empty and Count_BENUTZER is 0.
    ''' </summary>
    Private mListe As New List(Of BENUTZER)

    Public Sub Load_BENUTZER_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' nLimit goes between SELECT and *, and nWhere goes after the table name, both verbatim.
        ' For example, "TOP 10" and "ORDER BY USRname" give SELECT TOP 10 * FROM BENUTZER ORDER BY
        ' USRname. With both empty, nothing is filtered.
        mListe = Lesen(Of BENUTZER)(gCnn, "SELECT " & nLimit & " * FROM BENUTZER " & nWhere, "BENUTZER")
    End Sub

    Public ReadOnly Property Count_BENUTZER As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_BENUTZER(ByVal i As Long) As BENUTZER
        ' The index is 1-based: i = 1 is the first row and i = Count_BENUTZER the last. 0 or a
        ' value above the count is outside the list's range and throws.
        Return mListe(i - 1)
    End Function
End Class
