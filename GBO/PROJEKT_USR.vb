Imports VELLENIA.syKonstanten

''' <summary>
''' Projektberechtigung (Tabelle PROJEKT_USR): Benutzer PJUbenutzer darf Projekt PJUprojektnr sehen
''' (PJUberechtigung '*' = ausgeschlossen). Bei Projektsicherheit "2" werden die Sätze aus den
''' Bereichen des Benutzers (USRbereich, z.B. "A|C") erzeugt.
''' </summary>
Public Class PROJEKT_USR
    ''' <summary>
    ''' A permission row is identified by PJUprojektnr together with PJUbenutzer, the pair
    ''' Delete_PROJEKT_USR uses.
    ''' </summary>
    Public Property PJUbenutzer As String = ""
    Public Property PJUberechtigung As String = ""
    Public Property PJUprojektnr As Long
    ' aus verknüpften Tabellen
    Public Property _PJkurzzeichen As String = ""
    Public Property _PJname As String = ""

    ''' <summary>
    ''' Ends with a space so a caller's WHERE or ORDER clause can be appended directly. The
    ''' _PJkurzzeichen and _PJname aliases come from the LEFT JOIN on PROJEKT.
    ''' </summary>
    Private Const SqlListe As String = "SELECT PROJEKT_USR.*, PJkurzzeichen AS _PJkurzzeichen, PJname AS _PJname FROM PROJEKT_USR LEFT JOIN PROJEKT ON PJprojektnr = PJUprojektnr "

    Public Function Insert_PROJEKT_USR(ByVal nPROJEKT_USR As PROJEKT_USR) As Boolean
        ' Rows created by the two generators carry only project and user, so PJUberechtigung stays
        ' "" and the user is not excluded.
        Return Einfügen(gCnn, "PROJEKT_USR", nPROJEKT_USR)
    End Function

    Public Function Delete_PROJEKT_USR(ByVal nPROJEKT_USR As PROJEKT_USR) As Boolean
        Return Ausführen(gCnn, "DELETE FROM PROJEKT_USR WHERE PJUprojektnr = ? AND PJUbenutzer = ?", "PROJEKT_USR",
                         nPROJEKT_USR.PJUprojektnr, nPROJEKT_USR.PJUbenutzer)
    End Function

    ''' <summary>
    ''' Entfernt alle Projektberechtigungen des Benutzers.
    ''' </summary>
    Public Shared Function Del_PROJEKT_USR(ByVal nBenutzer As String) As Boolean
        Return Ausführen(gCnn, "DELETE FROM PROJEKT_USR WHERE PJUbenutzer = ?", "PROJEKT_USR", nBenutzer)
    End Function

    ''' <summary>
    ''' Berechtigt den Benutzer für alle (nicht gelöschten) Projekte seiner Bereiche, für die er
    ''' noch keinen Satz hat.
    ''' </summary>
    Public Shared Function Gen_PROJEKT_USR(ByVal nBenutzer As String) As Boolean
        Dim b As BENUTZER = New BENUTZER().Read_BENUTZER(nBenutzer)
        ' An unknown user yields False, and nothing is written.
        If b Is Nothing Then Return False
        Dim lBereiche As String() = Bereiche(b)
        Dim ok As Boolean = True
        ' Skips projects marked '*'. The NOT IN subquery also skips projects the user already has
        ' a row for, so a second call creates no duplicates and leaves existing rows, exclusions
        ' included, as they are.
        For Each p As PROJEKT In Lesen(Of PROJEKT)(gCnn, "SELECT PJprojektnr, PJbereich FROM PROJEKT WHERE (PJloek <> '*' OR PJloek IS NULL) " &
                                                   "AND PJprojektnr NOT IN (SELECT PJUprojektnr FROM PROJEKT_USR WHERE PJUbenutzer = ?)", "PROJEKT", nBenutzer)
            ' The area match ignores case: USRbereich "a|C" matches projects in areas A and C.
            If lBereiche.Contains(p.PJbereich, StringComparer.OrdinalIgnoreCase) Then
                ' And does not short-circuit, so every insert still runs after a failure, and ok
                ' ends False if any one failed.
                ok = ok And New PROJEKT_USR().Insert_PROJEKT_USR(New PROJEKT_USR With {.PJUprojektnr = p.PJprojektnr, .PJUbenutzer = nBenutzer})
            End If
        Next
        Return ok
    End Function

    ''' <summary>
    ''' Baut die Berechtigungen eines (neuen oder in PJbereich geänderten) Projekts neu auf: alle
    ''' aktiven Benutzer, deren Bereiche den Bereich des Projekts enthalten.
    ''' </summary>
    Public Shared Function Gen_PROJEKT_USR_PJ(ByVal nProjektnr As Long) As Boolean
        Dim p As PROJEKT = New PROJEKT().Read_PROJEKT(nProjektnr)
        If p Is Nothing Then Return False
        ' Removes every row of the project first, including rows with PJUberechtigung '*', and
        ' then rebuilds. ok starts from the result of this delete.
        Dim ok As Boolean = Ausführen(gCnn, "DELETE FROM PROJEKT_USR WHERE PJUprojektnr = ?", "PROJEKT_USR", nProjektnr)
        ' Only users whose USRinaktiv is 0 or NULL and whose USRloek is not '*' are considered.
        For Each b As BENUTZER In Lesen(Of BENUTZER)(gCnn, "SELECT * FROM BENUTZER WHERE (USRinaktiv = 0 OR USRinaktiv IS NULL) AND (USRloek <> '*' OR USRloek IS NULL)", "BENUTZER")
            If Bereiche(b).Contains(p.PJbereich, StringComparer.OrdinalIgnoreCase) Then
                ok = ok And New PROJEKT_USR().Insert_PROJEKT_USR(New PROJEKT_USR With {.PJUprojektnr = nProjektnr, .PJUbenutzer = b.USRbenutzer})
            End If
        Next
        Return ok
    End Function

    Private Shared Function Bereiche(ByVal nBenutzer As BENUTZER) As String()
        ' An empty area or "0" gives an empty array, which matches no project. The parts are not
        ' trimmed, so "A| C" yields " C", which does not match area C.
        If nBenutzer.USRbereich = "" OrElse nBenutzer.USRbereich = "0" Then Return {}
        Return nBenutzer.USRbereich.Split("|"c)
    End Function

    Friend Shared Function Liste(ByVal nLimit As String, ByVal nWhere As String) As List(Of PROJEKT_USR)
        ' nLimit is placed right after SELECT, so "TOP 5" gives SELECT TOP 5 PROJEKT_USR.*, ...
        ' and nWhere is appended after the join.
        Return Lesen(Of PROJEKT_USR)(gCnn, SqlListe.Replace("SELECT ", "SELECT " & nLimit & " ") & nWhere, "PROJEKT_USR")
    End Function
End Class

Public Class PROJEKT_USRListe
    Private mListe As New List(Of PROJEKT_USR)

    Public Sub Load_PROJEKT_USR_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' Each call replaces the previous list with the result of PROJEKT_USR.Liste.
        mListe = PROJEKT_USR.Liste(nLimit, nWhere)
    End Sub

    Public ReadOnly Property Count_PROJEKT_USR As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_PROJEKT_USR(ByVal i As Long) As PROJEKT_USR
        ' The position is handed to Eintrag unchanged, and its base and out-of-range handling lie
        ' there.
        Return Eintrag(mListe, i)
    End Function
End Class
