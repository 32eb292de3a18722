Imports VELLENIA.syKonstanten

''' <summary>
''' Interessenten- und Käuferstatus (Tabelle TOP_STATUS): Adresse TSTadnr zu Einheit
''' TSTeinheitennr eines Projekts (leere Einheit = Interesse am Projekt), Verkaufsstatus
''' TSTvkstatus (z.B. "4" Kaufvertrag) und Vertrag.
''' </summary>
Public Class TOP_STATUS
    ''' <summary>
    ''' TSTadnr, TSTprojektnr and TSTeinheitennr together form the row key used by Schlüssel, so
    ''' changing any of them means calling Update_TOP_STATUS with the old values as separate
    ''' arguments.
    ''' </summary>
    Public Property TSTadnr As Long
    Public Property TSTaeda As Date
    Public Property TSTaeuser As String = ""
    Public Property TSTbemerkung As String = ""
    Public Property TSTbindung As String = ""
    Public Property TSTbonitaet As String = ""
    ''' <summary>
    ''' Key methods pass If(value, "") for the unit, so a unit of Nothing and a unit of "" address
    ''' the same project-level row.
    ''' </summary>
    Public Property TSTeinheitennr As String = ""
    Public Property TSTerda As Date
    ''' <summary>
    ''' Insert_TOP_STATUS sets this to Today only if it is still Date.MinValue, and
    ''' Sum_TOPstatus_Projekt_Herkunft filters on it by date.
    ''' </summary>
    Public Property TSTerstdat As Date
    Public Property TSTeruser As String = ""
    Public Property TSTloek As String = ""
    Public Property TSTprojektnr As Long
    Public Property TSTresdat As Date
    Public Property TSTvertragsnr As Long
    Public Property TSTvkstatus As String = ""
    Public Property TSTvkstatusEH As String = ""
    ' aus verknüpften Tabellen
    Public Property _ADaeda As Date
    ''' <summary>
    ''' The underscore properties are filled only through the aliases in SqlListe. Update_TOP_STATUS
    ''' looks up properties by the column names SpaltenOhne returns for table TOP_STATUS.
    ''' </summary>
    Public Property _ADaeuser As String = ""
    Public Property _ADanrede As String = ""
    Public Property _ADemail As String = ""
    Public Property _ADgebdatum As Date
    Public Property _ADland As String = ""
    Public Property _ADmobil1 As String = ""
    Public Property _ADmobil2 As String = ""
    Public Property _ADnomail As Boolean
    Public Property _ADort As String = ""
    Public Property _ADplz As String = ""
    Public Property _ADquelle As String = ""
    Public Property _ADsprache As String = ""
    Public Property _ADstrasse As String = ""
    Public Property _ADsube As String = ""
    Public Property _ADtelf As String = ""
    Public Property _ADtelp As String = ""
    Public Property _ADtitel As String = ""
    Public Property _ADvnf2 As String = ""
    Public Property _ADznf1 As String = ""
    Public Property _ADzustaendig As String = ""
    Public Property _pgmbereich As String = ""
    Public Property _PJbereich As String = ""
    Public Property _PJkurzzeichen As String = ""
    Public Property _PJname As String = ""
    Public Property _TOPeinheitenart As String = ""
    Public Property _TOPvkISTbrutto As Decimal
    Public Property _TOPvkISTnetto As Decimal
    Public Property _TOPzimmer As Decimal
    ''' <summary>
    ''' Holds the highest matching group name (MAX) among the address's GRUPPE_MBR rows that contain
    ''' VIP and are not marked with '*' in GRMloek. With no such row, the subquery yields NULL.
    ''' </summary>
    Public Property _VIP As String = ""

    ''' <summary>
    ''' Ends with a space after the last JOIN, so callers append "WHERE ..." directly.
    ''' Load_TOP_STATUS_Liste finds the literal prefix "SELECT TOP_STATUS.*" to insert a limit, so
    ''' that prefix must stay unchanged. The LEFT JOINs keep status rows without a matching address,
    ''' project or unit. The TOPS join needs both project and unit, so a project-level row with an
    ''' empty unit only gets unit fields if TOPS has a row with an empty unit number.
    ''' </summary>
    Friend Const SqlListe As String = "SELECT TOP_STATUS.*, ADRESSE.ADaeda AS _ADaeda, ADRESSE.ADaeuser AS _ADaeuser, ADRESSE.ADanrede AS _ADanrede, " &
        "ADRESSE.ADemail AS _ADemail, ADRESSE.ADgebdatum AS _ADgebdatum, ADRESSE.ADland AS _ADland, ADRESSE.ADmobil1 AS _ADmobil1, " &
        "ADRESSE.ADmobil2 AS _ADmobil2, ADRESSE.ADnomail AS _ADnomail, ADRESSE.ADort AS _ADort, ADRESSE.ADplz AS _ADplz, ADRESSE.ADquelle AS _ADquelle, " &
        "ADRESSE.ADsprache AS _ADsprache, ADRESSE.ADstrasse AS _ADstrasse, ADRESSE.ADsube AS _ADsube, ADRESSE.ADtelf AS _ADtelf, " &
        "ADRESSE.ADtelp AS _ADtelp, ADRESSE.ADtitel AS _ADtitel, ADRESSE.ADvnf2 AS _ADvnf2, ADRESSE.ADznf1 AS _ADznf1, ADRESSE.ADzustaendig AS _ADzustaendig, " &
        "PROJEKT.PJbereich AS _PJbereich, PROJEKT.PJkurzzeichen AS _PJkurzzeichen, PROJEKT.PJname AS _PJname, " &
        "TOPS.TOPeinheitenart AS _TOPeinheitenart, TOPS.TOPvkISTbrutto AS _TOPvkISTbrutto, TOPS.TOPvkISTnetto AS _TOPvkISTnetto, TOPS.TOPzimmer AS _TOPzimmer, " &
        "(SELECT MAX(GRMgruppe) FROM GRUPPE_MBR WHERE GRMadnr = TOP_STATUS.TSTadnr AND GRMgruppe LIKE '%VIP%' AND COALESCE(GRMloek, '') <> '*') AS _VIP " &
        "FROM TOP_STATUS LEFT JOIN ADRESSE ON ADRESSE.ADadnr = TOP_STATUS.TSTadnr " &
        "LEFT JOIN PROJEKT ON PROJEKT.PJprojektnr = TOP_STATUS.TSTprojektnr " &
        "LEFT JOIN TOPS ON TOPS.TOPprojektnr = TOP_STATUS.TSTprojektnr AND TOPS.TOPeinheitennr = TOP_STATUS.TSTeinheitennr "

    ''' <summary>
    ''' Parameter order is project, unit, address. Every caller appends its values in exactly this
    ''' order after any other parameters.
    ''' </summary>
    Private Const Schlüssel As String = "TSTprojektnr = ? AND TSTeinheitennr = ? AND TSTadnr = ?"

    Public Function Read_TOP_STATUS(ByVal nProjektnr As Long, ByVal nEinheitennr As String, ByVal nAdnr As Long) As TOP_STATUS
        ' Columns are qualified with TOP_STATUS because the joined tables come into the same
        ' statement.
        Return LesenEins(Of TOP_STATUS)(gCnn, SqlListe & "WHERE TOP_STATUS.TSTprojektnr = ? AND TOP_STATUS.TSTeinheitennr = ? AND TOP_STATUS.TSTadnr = ?",
                                        "TOP_STATUS", nProjektnr, nEinheitennr, nAdnr)
    End Function

    ''' <summary>
    ''' True, wenn die Adresse zur Einheit (oder mit "" zum Projekt) schon einen Status hat.
    ''' </summary>
    Public Shared Function Check_TOP_STATUS(ByVal nProjektnr As Long, ByVal nEinheitennr As String, ByVal nAdnr As Long) As Boolean
        ' Only the row count matters here. Any count above zero means the key is already taken.
        Return Wert(gCnn, "SELECT COUNT(*) FROM TOP_STATUS WHERE " & Schlüssel, "TOP_STATUS", nProjektnr, If(nEinheitennr, ""), nAdnr) > 0
    End Function

    Public Function Insert_TOP_STATUS(ByVal nTOP_STATUS As TOP_STATUS) As Boolean
        ' The creation user and timestamp are always overwritten. TSTerstdat keeps a value the
        ' caller set, so an imported row dated 2 March stays dated 2 March, while an unset one
        ' gets today.
        nTOP_STATUS.TSTeruser = gWinUser
        nTOP_STATUS.TSTerda = Now
        If nTOP_STATUS.TSTerstdat = Date.MinValue Then nTOP_STATUS.TSTerstdat = Today
        Return Einfügen(gCnn, "TOP_STATUS", nTOP_STATUS)
    End Function

    ''' <summary>
    ''' Wie Insert_TOP_STATUS, aber ohne Meldung und ohne Fehler, wenn es den Satz schon gibt.
    ''' </summary>
    Public Function Insert_TOP_STATUS_quiet(ByVal nTOP_STATUS As TOP_STATUS) As Boolean
        ' Checking first means a duplicate key returns False without ever reaching
        ' Insert_TOP_STATUS.
        If Check_TOP_STATUS(nTOP_STATUS.TSTprojektnr, nTOP_STATUS.TSTeinheitennr, nTOP_STATUS.TSTadnr) Then Return False
        Return Insert_TOP_STATUS(nTOP_STATUS)
    End Function

    ''' <summary>
    ''' Schreibt den Satz mit dem alten Schlüssel (Projekt, Einheit, Adresse können geändert sein).
    ''' </summary>
    Public Function Update_TOP_STATUS(ByVal nTOP_STATUS As TOP_STATUS, ByVal nProjektnr As Long, ByVal nEinheitennr As String, ByVal nAdnr As Long) As Boolean
        nTOP_STATUS.TSTaeuser = gWinUser
        nTOP_STATUS.TSTaeda = Now
        ' TSTeruser and TSTerda are left out of the column list, so an update never touches who
        ' created the row or when.
        Dim namen As String() = SpaltenOhne(gCnn, "TOP_STATUS", "TSTeruser", "TSTerda")
        Dim werte As New List(Of Object)
        For Each s As String In namen
            ' Each column name is resolved to a property ignoring case. The SET values therefore
            ' come from the object in the same order as namen.
            werte.Add(GetType(TOP_STATUS).GetProperty(s, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase).GetValue(nTOP_STATUS, Nothing))
        Next
        ' The old key values go after all SET values, matching the order of the ? marks. For
        ' example, moving a status from unit "A1" to "B2" means the object holds "B2" while
        ' nEinheitennr is "A1".
        werte.AddRange({nProjektnr, If(nEinheitennr, ""), nAdnr})
        Return Ausführen(gCnn, "UPDATE TOP_STATUS SET " & String.Join(", ", namen.Select(Function(s) s & " = ?")) & " WHERE " & Schlüssel, "TOP_STATUS", werte.ToArray)
    End Function

    Public Function Delete_TOP_STATUS(ByVal nTOP_STATUS As TOP_STATUS) As Boolean
        ' Deletes by the key currently held in the object, not by any earlier key.
        Return Ausführen(gCnn, "DELETE FROM TOP_STATUS WHERE " & Schlüssel, "TOP_STATUS", nTOP_STATUS.TSTprojektnr, If(nTOP_STATUS.TSTeinheitennr, ""), nTOP_STATUS.TSTadnr)
    End Function

    ''' <summary>
    ''' Anzahl der Statussätze des Projekts zur Bedingung des Aufrufers (z.B. "TSTvkstatus = '3'").
    ''' </summary>
    Public Shared Function Sum_TOPstatus(ByVal nProjektnr As Long, ByVal nBedingung As String) As Long
        ' The caller's condition is wrapped in parentheses so an OR inside it stays bound by the
        ' project filter. For example, "TSTvkstatus = '3' OR TSTvkstatus = '4'" only counts rows
        ' of nProjektnr.
        Return CLng(Wert(gCnn, "SELECT COUNT(*) FROM TOP_STATUS WHERE TSTprojektnr = ? AND (" & nBedingung & ")", "TOP_STATUS", nProjektnr))
    End Function

    ''' <summary>
    ''' Anzahl der Adressen mit der Herkunft (ADquelle), die im Zeitraum (TSTerstdat) Interesse am
    ''' Projekt bekundet haben.
    ''' </summary>
    Public Shared Function Sum_TOPstatus_Projekt_Herkunft(ByVal nProjektnr As Long, ByVal nHerkunft As String, ByVal nVon As Date, ByVal nBis As Date) As Long
        ' COUNT(DISTINCT TSTadnr) counts an address with several units once, and the INNER JOIN
        ' drops statuses without an address. The window runs from nVon 00:00 up to but excluding
        ' the day after nBis. So nVon = 1 March 14:00 and nBis = 31 March give TSTerstdat >= 1
        ' March and < 1 April, covering all of 31 March.
        Return CLng(Wert(gCnn, "SELECT COUNT(DISTINCT TSTadnr) FROM TOP_STATUS INNER JOIN ADRESSE ON ADadnr = TSTadnr " &
                         "WHERE TSTprojektnr = ? AND ADquelle = ? AND TSTerstdat >= ? AND TSTerstdat < ?", "TOP_STATUS",
                         nProjektnr, nHerkunft, nVon.Date, nBis.Date.AddDays(1)))
    End Function
End Class

Public Class TOP_STATUSListe
    ''' <summary>
    ''' Starts empty, so Count_TOP_STATUS is 0 before any load. Each load replaces the whole list.
    ''' </summary>
    Private mListe As New List(Of TOP_STATUS)

    ''' <summary>
    ''' Statussätze mit Adress-, Projekt- und Einheitenfeldern (ADRESSE, PROJEKT und TOPS stehen der
    ''' WHERE-Angabe zur Verfügung); nCnn z.B. gCnnThread, sonst gCnn.
    ''' </summary>
    Public Sub Load_TOP_STATUS_Liste(ByVal nLimit As String, ByVal nWhere As String, Optional ByVal nCnn As Object = Nothing)
        ' nLimit is inserted right after SELECT, so "TOP 50" gives "SELECT TOP 50 TOP_STATUS.*".
        ' nWhere is appended as is and must start with its own keyword, such as WHERE or ORDER BY.
        mListe = Lesen(Of TOP_STATUS)(Verbindung(nCnn, gCnn), TOP_STATUS.SqlListe.Replace("SELECT TOP_STATUS.*", "SELECT " & nLimit & " TOP_STATUS.*") & nWhere, "TOP_STATUS")
    End Sub

    Public ReadOnly Property Count_TOP_STATUS As Long
        Get
            Return mListe.Count
        End Get
    End Property

    ''' <summary>
    ''' The index is passed unchanged to Eintrag.
    ''' </summary>
    Public Function Get_TOP_STATUS(ByVal i As Long) As TOP_STATUS
        Return Eintrag(mListe, i)
    End Function
End Class
