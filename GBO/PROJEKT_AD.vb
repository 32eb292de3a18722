Imports VELLENIA.syKonstanten

''' <summary>
''' Projektadresse (Tabelle PROJEKT_AD): Firma (PJAadnr) und Ansprechpartner (PJAadnr2) eines
''' Projekts mit ihren Arbeiten (Code, Gewerk oder Werkvertrag PJAwvnr) und Verteiler-Kennzeichen.
''' </summary>
Public Class PROJEKT_AD
    ''' <summary>
    ''' Together, PJAprojektnr, PJAadnr, PJAadnr2, PJAarbeiten, PJAwvnr, PJAgewgruppe and
    ''' PJAgewerknr form the row key; see Schlüssel.
    ''' </summary>
    Public Property PJAadnr As Long
    Public Property PJAadnr2 As Long
    Public Property PJAaeda As Date
    Public Property PJAaeuser As String = ""
    Public Property PJAarbeiten As String = ""
    Public Property PJAarbeitenText As String = ""
    Public Property PJAbemerkungen As String = ""
    Public Property PJAerda As Date
    Public Property PJAeruser As String = ""
    Public Property PJAgewerknr As String = ""
    Public Property PJAgewgruppe As String = ""
    Public Property PJAgruppe As String = ""
    Public Property PJAkzdruck As Boolean
    Public Property PJAkzmail As Boolean
    Public Property PJAkzqrc As Boolean
    Public Property PJAkzvtl2 As Boolean
    Public Property PJAkzvtl3 As Boolean
    Public Property PJAloek As String = ""
    Public Property PJAprojektnr As Long
    Public Property PJAsort As Decimal
    Public Property PJAwvnr As Long
    Public Property PJAzusatz As String = ""
    ' aus verknüpften Tabellen
    Public Property _ADsube As String = ""
    ''' <summary>
    ''' The underscore properties are filled only through the aliases in SqlListe. _ADsube comes
    ''' from AD1 via PJAadnr and _ADsube2 from AD2 via PJAadnr2. Because the joins are LEFT JOINs, a
    ''' row without a matching address is still returned.
    ''' </summary>
    Public Property _ADsube2 As String = ""
    Public Property _GEWbezeichnung As String = ""
    Public Property _PJkurzzeichen As String = ""
    Public Property _PJland As String = ""
    Public Property _WVarbeiten As String = ""

    ''' <summary>
    ''' CODE_POS is restricted to the 'ARBEITEN' list and matched on PJAarbeiten. The WVERTRAG join
    ''' applies only when PJAwvnr &lt;&gt; 0. The trailing space lets callers append "WHERE ..."
    ''' directly, and Load_PROJEKT_AD_Liste relies on the leading "SELECT ".
    ''' </summary>
    Friend Const SqlListe As String = "SELECT PROJEKT_AD.*, AD1.ADsube AS _ADsube, AD2.ADsube AS _ADsube2, PJkurzzeichen AS _PJkurzzeichen, PJland AS _PJland, " &
        "GEWbezeichnung AS _GEWbezeichnung, WVarbeiten AS _WVarbeiten " &
        "FROM (((((PROJEKT_AD LEFT JOIN ADRESSE AD1 ON AD1.ADadnr = PJAadnr) LEFT JOIN ADRESSE AD2 ON AD2.ADadnr = PJAadnr2) " &
        "LEFT JOIN PROJEKT ON PJprojektnr = PJAprojektnr) " &
        "LEFT JOIN CODE_POS ON CODE_POS.CTPcodename = 'ARBEITEN' AND CODE_POS.CTPindex = PJAarbeiten) " &
        "LEFT JOIN GEWERKE ON GEWprojektnr = PJAprojektnr AND GEWgewgruppe = PJAgewgruppe AND GEWgewerknr = PJAgewerknr) " &
        "LEFT JOIN WVERTRAG ON WVwvnr = PJAwvnr AND PJAwvnr <> 0 "

    ''' <summary>
    ''' The placeholder order here fixes the argument order in Read_PROJEKT_AD, Update_PROJEKT_AD
    ''' and Delete_PROJEKT_AD.
    ''' </summary>
    Private Const Schlüssel As String = "PJAprojektnr = ? AND PJAadnr = ? AND PJAadnr2 = ? AND PJAarbeiten = ? AND PJAwvnr = ? AND PJAgewgruppe = ? AND PJAgewerknr = ?"

    Public Function Read_PROJEKT_AD(ByVal nProjektnr As Long, ByVal nAdnr As Long, ByVal nAdnr2 As Long, ByVal nArbeiten As String, ByVal nWvnr As Long, ByVal nGewgruppe As String, ByVal nGewerknr As String) As PROJEKT_AD
        ' Replace prefixes each key column with its table, so "PJAprojektnr = ?" becomes
        ' "PROJEKT_AD.PJAprojektnr = ?" inside the joined query.
        Return LesenEins(Of PROJEKT_AD)(gCnn, SqlListe & "WHERE " & Schlüssel.Replace("PJA", "PROJEKT_AD.PJA"), "PROJEKT_AD",
                                        nProjektnr, nAdnr, nAdnr2, nArbeiten, nWvnr, nGewgruppe, nGewerknr)
    End Function

    ''' <summary>
    ''' The creation stamp is written onto the caller's object before Einfügen.
    ''' </summary>
    Public Function Insert_PROJEKT_AD(ByVal nPROJEKT_AD As PROJEKT_AD, Optional ByVal nOhneMeldung As Boolean = False) As Boolean
        nPROJEKT_AD.PJAeruser = gWinUser
        nPROJEKT_AD.PJAerda = Now
        Return Einfügen(gCnn, "PROJEKT_AD", nPROJEKT_AD)
    End Function

    ''' <summary>
    ''' Schreibt den Satz, der beim Öffnen des Dialogs den alten Schlüssel hatte (Schlüsselfelder
    ''' können im Dialog geändert werden).
    ''' </summary>
    Public Function Update_PROJEKT_AD(ByVal nPROJEKT_AD As PROJEKT_AD, ByVal nProjektnr As Long, ByVal nAdnr As Long, ByVal nAdnr2 As Long, ByVal nArbeiten As String, ByVal nWvnr As Long, ByVal nGewgruppe As String, ByVal nGewerknr As String) As Boolean
        nPROJEKT_AD.PJAaeuser = gWinUser
        nPROJEKT_AD.PJAaeda = Now
        ' All columns except the creation pair are SET, including the key columns, so the edited
        ' key values are stored as well.
        Dim namen As String() = SpaltenOhne(gCnn, "PROJEKT_AD", "PJAeruser", "PJAerda")
        Dim werte As New List(Of Object)
        For Each s As String In namen
            ' Each value is fetched by property name, ignoring letter case, so every column
            ' returned by SpaltenOhne needs a matching public property.
            werte.Add(GetType(PROJEKT_AD).GetProperty(s, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase).GetValue(nPROJEKT_AD, Nothing))
        Next
        ' The parameters are positional: first the SET values in column order, then the seven old
        ' key values in Schlüssel order for the WHERE clause.
        werte.AddRange({nProjektnr, nAdnr, nAdnr2, nArbeiten, nWvnr, nGewgruppe, nGewerknr})
        Return Ausführen(gCnn, "UPDATE PROJEKT_AD SET " & String.Join(", ", namen.Select(Function(s) s & " = ?")) & " WHERE " & Schlüssel,
                         "PROJEKT_AD", werte.ToArray)
    End Function

    Public Function Delete_PROJEKT_AD(ByVal nPROJEKT_AD As PROJEKT_AD) As Boolean
        With nPROJEKT_AD
            ' Deletes by the key values currently on the object. After editing key fields, the row
            ' removed is the one matching the new values.
            Return Ausführen(gCnn, "DELETE FROM PROJEKT_AD WHERE " & Schlüssel, "PROJEKT_AD",
                             .PJAprojektnr, .PJAadnr, .PJAadnr2, .PJAarbeiten, .PJAwvnr, .PJAgewgruppe, .PJAgewerknr)
        End With
    End Function
End Class

Public Class PROJEKT_ADListe
    Private mListe As New List(Of PROJEKT_AD)

    ''' <summary>
    ''' Projektadressen mit Firmen- und Ansprechpartnernamen (AD1/AD2), Arbeiten-Code (CODE_POS),
    ''' Gewerk und Werkvertrag; nCnn z.B. gCnnThread, sonst gCnn. Den Text der Arbeiten zum Land
    ''' (nLand) liest der Aufrufer selbst über den Code.
    ''' </summary>
    Public Sub Load_PROJEKT_AD_Liste(ByVal nLimit As String, ByVal nWhere As String, Optional ByVal nCnn As Object = Nothing, Optional ByVal nLand As String = "A")
        ' nLimit is inserted after "SELECT ", which appears once in SqlListe. nWhere is appended
        ' after the joins, and Verbindung picks nCnn or gCnn.
        mListe = Lesen(Of PROJEKT_AD)(Verbindung(nCnn, gCnn), PROJEKT_AD.SqlListe.Replace("SELECT ", "SELECT " & nLimit & " ") & nWhere, "PROJEKT_AD")
    End Sub

    Public ReadOnly Property Count_PROJEKT_AD As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_PROJEKT_AD(ByVal i As Long) As PROJEKT_AD
        Return Eintrag(mListe, i)
    End Function
End Class
