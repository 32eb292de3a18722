Imports OleDb
Imports VELLENIA.syKonstanten

''' <summary>
''' Internet-/Portaldaten (Tabelle WWW) je Art ("P" Projekt mit Einheit "*", "T" Einheit),
''' Projekt und Einheit: Texte, Lage, Preisangaben, Ansprechpartner; WWguid ist die Objekt-ID
''' im Portal.
''' </summary>
Public Class WWW
    ''' <summary>
    ''' WWart is one part of the three-column key (WWart, WWprojektnr, WWeinheitennr) that both
    ''' Read_WWW and Update_WWW match on.
    ''' </summary>
    Public Property WWart As String = ""
    Public Property WWprojektnr As Long
    Public Property WWeinheitennr As String = ""
    ''' <summary>
    ''' WWguid is a second way to find a record: Read_WWW looks it up by this value alone when no
    ''' unit is passed. It is not part of the update key.
    ''' </summary>
    Public Property WWguid As String = ""
    Public Property WWadnr As Long
    Public Property WWsort As Long
    Public Property WWbes As String = ""
    Public Property WWhaus As String = ""
    Public Property WWstrasse As String = ""
    Public Property WWhnr As String = ""
    Public Property WWgeol As Double
    Public Property WWgeob As Double
    Public Property WWlift As String = ""
    Public Property WWlink As String = ""
    Public Property WWvktop As String = ""
    Public Property WWvktopz As Decimal
    Public Property WWvktg As Decimal
    Public Property WWvkcp As Decimal
    Public Property WWtext1 As String = ""
    Public Property WWtext2 As String = ""
    Public Property WWtext3 As String = ""
    Public Property WWtext4 As String = ""
    Public Property WWtext5 As String = ""

    ''' <summary>
    ''' Liest die Portaldaten zu Art, Projekt und Einheit, oder mit einem Argument zur Objekt-ID.
    ''' </summary>
    Public Function Read_WWW(ByVal nArt As String, Optional ByVal nProjektnr As Long = 0, Optional ByVal nEinheitennr As String = Nothing) As WWW
        ' A one-argument call leaves nEinheitennr as Nothing, and nArt then carries the object ID
        ' rather than an Art. An explicit Nothing for the unit takes this branch too. Passing ""
        ' does not: it searches for a unit equal to "".
        If nEinheitennr Is Nothing Then
            Return LesenEins(Of WWW)(gCnn, "SELECT * FROM WWW WHERE WWguid = ?", "WWW", nArt)
        End If
        ' If a unit is given but the project is omitted, nProjektnr falls back to 0, so the lookup
        ' looks for project 0.
        Return LesenEins(Of WWW)(gCnn, "SELECT * FROM WWW WHERE WWart = ? AND WWprojektnr = ? AND WWeinheitennr = ?", "WWW", nArt, nProjektnr, nEinheitennr)
    End Function

    ''' <summary>
    ''' Neuer Satz; ohne Objekt-ID bekommt er eine neue.
    ''' </summary>
    Public Function Insert_WWW(ByVal nWWW As WWW) As Boolean
        ' VB Trim treats Nothing as "", so both a missing and a blank ID get a fresh Guid string.
        ' It is written to the caller's object before AdNeu.
        If Trim(nWWW.WWguid) = "" Then nWWW.WWguid = Guid.NewGuid.ToString
        Return AdNeu(gCnn, "WWW", nWWW)
    End Function

    Public Function Update_WWW(ByVal nWWW As WWW) As Boolean
        ' The same check gives a record stored without an ID a new one on its next update.
        If Trim(nWWW.WWguid) = "" Then nWWW.WWguid = Guid.NewGuid.ToString
        ' WWguid is not among the key columns passed, so the row is matched by Art, project and
        ' unit only.
        Return AdSchreiben(gCnn, "WWW", nWWW, {"WWart", "WWprojektnr", "WWeinheitennr"})
    End Function
End Class

Public Class WWWListe
    Private mListe As New List(Of WWW)

    Public Sub Load_WWW_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' nLimit sits between SELECT and *, and nWhere follows the table name with its own WHERE.
        ' Both are inserted as raw SQL text, and "" for both loads every row.
        mListe = Lesen(Of WWW)(gCnn, "SELECT " & nLimit & " * FROM WWW " & nWhere, "WWW")
    End Sub

    Public ReadOnly Property Count_WWW As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_WWW(ByVal i As Long) As WWW
        ' The index is 1-based with no range check. An i outside 1..Count raises the List's
        ' ArgumentOutOfRangeException, unlike the Werkvertrag lists, which return Nothing.
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Anhang für das Portal (Tabelle WWW_ANHANG): Bild ("B") oder Dokument ("D") eines Projekts
''' (Einheit "") oder einer Einheit aus der Ablage (WAstoreid), mit Reihenfolge und Text.
''' </summary>
Public Class WWW_ANHANG
    Public Property WAprojektnr As Long
    Public Property WAeinheitennr As String = ""
    ''' <summary>
    ''' Part of the four-column key (project, unit, area, storeid) shared by Update_WWW_ANHANG and
    ''' Delete_WWW_ANHANG.
    ''' </summary>
    Public Property WAbereich As String = ""
    Public Property WAstoreid As Long
    Public Property WAsort As Long
    Public Property WAtext As String = ""
    Public Property WAhomepage As String = ""
    ''' <summary>
    ''' _STfilename and _STfiletype are not WWW_ANHANG columns. Only the MIVILOR join in
    ''' Load_WWW_ANHANG_Liste fills them, so objects built elsewhere keep "".
    ''' </summary>
    Public Property _STfilename As String = ""
    Public Property _STfiletype As String = ""

    Public Function Insert_WWW_ANHANG(ByVal nWWW_ANHANG As WWW_ANHANG) As Boolean
        Return AdNeu(gCnn, "WWW_ANHANG", nWWW_ANHANG)
    End Function

    Public Function Update_WWW_ANHANG(ByVal nWWW_ANHANG As WWW_ANHANG) As Boolean
        ' All four key parts select the row. Changing one of them on the object addresses a
        ' different row instead of moving this one.
        Return AdSchreiben(gCnn, "WWW_ANHANG", nWWW_ANHANG, {"WAprojektnr", "WAeinheitennr", "WAbereich", "WAstoreid"})
    End Function

    Public Function Delete_WWW_ANHANG(ByVal nWWW_ANHANG As WWW_ANHANG) As Boolean
        ' If(..., "") sends "" instead of Nothing for unit and area, because a NULL parameter
        ' never satisfies an = comparison in SQL.
        Return Ausführen(gCnn, "DELETE FROM WWW_ANHANG WHERE WAprojektnr = ? AND WAeinheitennr = ? AND WAbereich = ? AND WAstoreid = ?", "WWW_ANHANG",
                         nWWW_ANHANG.WAprojektnr, If(nWWW_ANHANG.WAeinheitennr, ""), If(nWWW_ANHANG.WAbereich, ""), nWWW_ANHANG.WAstoreid)
    End Function
End Class

Public Class WWW_ANHANGListe
    Private mListe As New List(Of WWW_ANHANG)

    Public Sub Load_WWW_ANHANG_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' The LEFT JOIN keeps attachments whose WAstoreid has no MIVILOR entry. nLimit goes right
        ' after SELECT and nWhere after the join, so a WHERE in nWhere may use columns of both
        ' tables.
        mListe = Lesen(Of WWW_ANHANG)(gCnn, "SELECT " & nLimit & " WWW_ANHANG.*, MIVILOR.STfilename AS _STfilename, MIVILOR.STfiletype AS _STfiletype" &
                                      " FROM WWW_ANHANG LEFT JOIN MIVILOR ON MIVILOR.STstoreid = WWW_ANHANG.WAstoreid " & nWhere, "WWW_ANHANG")
    End Sub

    ''' <summary>
    ''' Verschiebt die Liste ringförmig, so dass das nBild-te Bild vorne steht (wechselndes
    ''' Titelbild je Einheit).
    ''' </summary>
    Public Sub Shift_Bilder(ByVal nBild As Long)
        ' With fewer than two entries there is nothing to rotate. An empty list would also make
        ' the Mod below divide by zero.
        If mListe.Count < 2 Then Exit Sub
        ' Example with 4 pictures: nBild 6 gives (6 - 1) Mod 4 = 1, so the second picture moves to
        ' the front. nBild 5 gives 0, and nBild 1 gives 0 as well.
        Dim n As Integer = CInt((nBild - 1) Mod mListe.Count)
        ' An n of 0 means the order is already right. VB Mod keeps the sign of the dividend, so
        ' nBild 0 or below gives a negative n and also leaves the order unchanged.
        If n <= 0 Then Exit Sub
        ' Example continued: [a, b, c, d] with n = 1 becomes [b, c, d, a]. Skip and Take keep the
        ' relative order and build a new list that replaces mListe.
        mListe = mListe.Skip(n).Concat(mListe.Take(n)).ToList
    End Sub

    Public ReadOnly Property Count_WWW_ANHANG As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_WWW_ANHANG(ByVal i As Long) As WWW_ANHANG
        ' The index is 1-based with no range check, as in WWWListe.
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Protokoll der Portal-Änderungen (Tabelle WWW_LOG) je Projekt, Einheit und Portal; WLaktion
''' "N" neu, "D" gelöscht, sonst geändert.
''' </summary>
Public Class WWW_LOG
    Public Property WLprojektnr As Long
    ''' <summary>
    ''' Read and Delete send "" for a Nothing unit or portal, so rows that hold NULL in
    ''' WLeinheitennr or WLportal are reached by neither.
    ''' </summary>
    Public Property WLeinheitennr As String = ""
    Public Property WLportal As String = ""
    Public Property WLaktion As String = ""

    Public Function Read_WWW_LOG(ByVal nProjektnr As Long, ByVal nEinheitennr As String, ByVal nPortal As String) As WWW_LOG
        ' The same three-part key and the same "" substitution as Delete_WWW_LOG, so a row read
        ' here can be deleted with the returned object.
        Return LesenEins(Of WWW_LOG)(gCnn, "SELECT * FROM WWW_LOG WHERE WLprojektnr = ? AND WLeinheitennr = ? AND WLportal = ?", "WWW_LOG",
                                     nProjektnr, If(nEinheitennr, ""), If(nPortal, ""))
    End Function

    Public Function Delete_WWW_LOG(ByVal nWWW_LOG As WWW_LOG) As Boolean
        Return Ausführen(gCnn, "DELETE FROM WWW_LOG WHERE WLprojektnr = ? AND WLeinheitennr = ? AND WLportal = ?", "WWW_LOG",
                         nWWW_LOG.WLprojektnr, If(nWWW_LOG.WLeinheitennr, ""), If(nWWW_LOG.WLportal, ""))
    End Function
End Class

Public Class WWW_LOGListe
    Private mListe As New List(Of WWW_LOG)

    Public Sub Load_WWW_LOG_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' nLimit and nWhere are inserted as raw SQL text, exactly as in the other list loads of
        ' this file.
        mListe = Lesen(Of WWW_LOG)(gCnn, "SELECT " & nLimit & " * FROM WWW_LOG " & nWhere, "WWW_LOG")
    End Sub

    Public ReadOnly Property Count_WWW_LOG As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_WWW_LOG(ByVal i As Long) As WWW_LOG
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Seriendruckdaten des Benutzers (Tabelle MISCHEN in der Temp-Datenbank): Word verbindet
''' Vorlagen mit "SELECT * FROM MISCHEN WHERE miUSER = ...".
''' </summary>
Public Class MISCHEN
    ''' <summary>
    ''' Filter column for the per-user rows. Insert fills it with gWinUser when it is blank, and
    ''' Delete_MISCHEN removes rows by gWinUser only.
    ''' </summary>
    Public Property miUSER As String = ""
    Public Property ADadnr As Long
    Public Property ADadtype As String = ""
    Public Property ADzuskennz As String = ""
    Public Property ADsube As String = ""
    Public Property ADanrede As String = ""
    Public Property ADanredeText As String = ""
    Public Property ADtitel As String = ""
    Public Property ADtitelText As String = ""
    Public Property ADznf1 As String = ""
    Public Property ADvnf2 As String = ""
    Public Property ADstrasse As String = ""
    Public Property ADstrobjekt As String = ""
    Public Property ADland As String = ""
    Public Property ADplz As String = ""
    Public Property ADort As String = ""
    Public Property ADtelp As String = ""
    Public Property ADtelf As String = ""
    Public Property ADfaxp As String = ""
    Public Property ADfaxf As String = ""
    Public Property ADmobil1 As String = ""
    Public Property ADmobil2 As String = ""
    Public Property ADemail As String = ""
    Public Property ADfadnr As Long
    Public Property ADeruser As String = ""
    Public Property ADerda As Date
    Public Property ADaeuser As String = ""
    Public Property ADaeda As Date
    Public Property _Adresse As String = ""
    Public Property _AdresseFax As String = ""
    Public Property _NameFirma As String = ""
    Public Property _Faxnr As String = ""
    Public Property _Anrede As String = ""
    Public Property _Benutzer As String = ""
    Public Property _BenutzerKurz As String = ""
    Public Property _GFnummer As Long
    Public Property _GFdatum As String = ""
    Public Property _GFbezeichnung As String = ""
    Public Property _GFsort As String = ""
    Public Property _GFprojektnummer As Long
    Public Property _GFprojektcode As String = ""
    Public Property _GFprojekt As String = ""

    Public Function Insert_MISCHEN(ByVal nMISCHEN As MISCHEN) As Boolean
        ' A row inserted under another miUSER value is not removed by Delete_MISCHEN, which always
        ' filters on gWinUser.
        If Trim(nMISCHEN.miUSER) = "" Then nMISCHEN.miUSER = gWinUser
        ' This insert goes to gCnnT, not to gCnn like the other tables in this file.
        Return AdNeu(gCnnT, "MISCHEN", nMISCHEN)
    End Function

    ''' <summary>
    ''' Löscht die Seriendruckdaten des Benutzers.
    ''' </summary>
    Public Function Delete_MISCHEN() As Boolean
        ' Call this before filling new rows so that the user's earlier rows do not mix in; rows of
        ' other users stay.
        Return Ausführen(gCnnT, "DELETE FROM MISCHEN WHERE miUSER = ?", "MISCHEN", gWinUser)
    End Function
End Class
