Imports VELLENIA.syKonstanten

''' <summary>
''' Kopf einer Codetabelle (Tabelle CODE): Codename, Codeart ("S" = System) und die Bezeichnungen
''' der Felder ihrer Positionen (CTKtxt1.. = Beschriftung von CTPtxt1..).
''' </summary>
Public Class CODE
    ''' <summary>
    ''' Key of the header; CODE_POS rows belong to it through CTPcodename.
    ''' </summary>
    Public Property CTKcodename As String = ""
    Public Property CTKcodeart As String = ""
    Public Property CTKsort As String = ""
    Public Property CTKtxt1 As String = ""
    Public Property CTKtxt2 As String = ""
    Public Property CTKtxt3 As String = ""
    Public Property CTKtxt4 As String = ""
    Public Property CTKtxt5 As String = ""
    Public Property CTKtxt6 As String = ""
    Public Property CTKmemo1 As String = ""
    Public Property CTKnum1 As String = ""
    Public Property CTKnum2 As String = ""
    Public Property CTKdat1 As String = ""
    Public Property CTKdat2 As String = ""
    Public Property CTKbemerkung As String = ""
    Public Property CTKloek As String = ""
    Public Property CTKeruser As String = ""
    Public Property CTKerda As Date
    Public Property CTKaeuser As String = ""
    Public Property CTKaeda As Date

    Public Function Read_CODE(ByVal nCodename As String) As CODE
        ' The code name alone identifies the header, so each code table has one.
        Return LesenEins(Of CODE)(gCnn, "SELECT * FROM CODE WHERE CTKcodename = ?", "CODE", nCodename)
    End Function

    Public Function Insert_CODE(ByVal nCODE As CODE) As Boolean
        ' Stamps the passed object, so the caller's instance holds the creation user and time
        ' afterwards.
        nCODE.CTKeruser = gWinUser
        nCODE.CTKerda = Now
        Return Einfügen(gCnn, "CODE", nCODE)
    End Function

    Public Function Update_CODE(ByVal nCODE As CODE) As Boolean
        nCODE.CTKaeuser = gWinUser
        nCODE.CTKaeda = Now
        ' Keyed on the code name; unlike Update_BENUTZER, no column list is passed.
        Return Ändern(gCnn, "CODE", nCODE, {"CTKcodename"})
    End Function

    ''' <summary>
    ''' Entfernt den Kopf endgültig (Reorganisation der mit '*' markierten Codegruppen).
    ''' </summary>
    Public Function Delete_CODE(ByVal nCODE As CODE) As Boolean
        ' Deletes only the header row; positions in CODE_POS with the same name are not removed by
        ' this statement.
        Return Ausführen(gCnn, "DELETE FROM CODE WHERE CTKcodename = ?", "CODE", nCODE.CTKcodename)
    End Function
End Class

Public Class CODEListe
    Private mListe As New List(Of CODE)

    Public Sub Load_CODE_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' nLimit and nWhere are spliced verbatim. For example, nWhere "WHERE CTKcodeart = 'S'"
        ' loads only the system code tables.
        mListe = Lesen(Of CODE)(gCnn, "SELECT " & nLimit & " * FROM CODE " & nWhere, "CODE")
    End Sub

    Public ReadOnly Property Count_CODE As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_CODE(ByVal i As Long) As CODE
        ' 1-based: 1 is the first loaded header.
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Eine Position einer Codetabelle (Tabelle CODE_POS): Codename + Index, Texte CTPtxt1..6, Zahlen,
''' Daten. Codename "NUMBERS" hält die Nummernkreise (CTPnum1 = zuletzt vergebene Nummer), "*PAR" und
''' "*STD" die Programmoptionen.
''' </summary>
Public Class CODE_POS
    Public Property CTPcodename As String = ""
    ''' <summary>
    ''' A string, so ordering by it is by text: "10" comes before "9".
    ''' </summary>
    Public Property CTPindex As String = ""
    Public Property CTPcodeart As String = ""
    Public Property CTPsort As Long
    Public Property CTPtxt1 As String = ""
    Public Property CTPtxt2 As String = ""
    Public Property CTPtxt3 As String = ""
    Public Property CTPtxt4 As String = ""
    Public Property CTPtxt5 As String = ""
    Public Property CTPtxt6 As String = ""
    Public Property CTPmemo1 As String = ""
    Public Property CTPnum1 As Decimal
    Public Property CTPnum2 As Decimal
    Public Property CTPdat1 As Date
    Public Property CTPdat2 As Date
    Public Property CTPbemerkung As String = ""
    ''' <summary>
    ''' The value '*' is the deletion mark that Lade_CODE_POS filters out.
    ''' </summary>
    Public Property CTPloek As String = ""
    Public Property CTPeruser As String = ""
    Public Property CTPerda As Date
    Public Property CTPaeuser As String = ""
    Public Property CTPaeda As Date

    ''' <summary>
    ''' Liest die Position, auch wenn sie zum Löschen markiert ist.
    ''' </summary>
    Public Function Read_CODE_POS(ByVal nCodename As String, ByVal nIndex As String) As CODE_POS
        Return LesenEins(Of CODE_POS)(gCnn, "SELECT * FROM CODE_POS WHERE CTPcodename = ? AND CTPindex = ?", "CODE_POS", nCodename, nIndex)
    End Function

    ''' <summary>
    ''' Liest eine gültige (nicht gelöschte) Position; Nothing wenn es sie nicht gibt.
    ''' </summary>
    Public Function Lade_CODE_POS(ByVal nCodename As String, ByVal nIndex As String) As CODE_POS
        ' The IS NULL branch is needed because in SQL, NULL <> '*' is not true. Without it,
        ' positions whose mark was never set would be dropped as well. An empty mark or NULL
        ' passes; '*' does not.
        Return LesenEins(Of CODE_POS)(gCnn, "SELECT * FROM CODE_POS WHERE CTPcodename = ? AND CTPindex = ? AND (CTPloek <> '*' OR CTPloek IS NULL)", "CODE_POS", nCodename, nIndex)
    End Function

    Public Function Insert_CODE_POS(ByVal nCODE_POS As CODE_POS) As Boolean
        nCODE_POS.CTPeruser = gWinUser
        ' Sets the creation stamp on the passed object, as Insert_CODE does for headers.
        nCODE_POS.CTPerda = Now
        Return Einfügen(gCnn, "CODE_POS", nCODE_POS)
    End Function

    Public Function Update_CODE_POS(ByVal nCODE_POS As CODE_POS) As Boolean
        nCODE_POS.CTPaeuser = gWinUser
        nCODE_POS.CTPaeda = Now
        ' Code name and index together are the key, matching Read_CODE_POS.
        Return Ändern(gCnn, "CODE_POS", nCODE_POS, {"CTPcodename", "CTPindex"})
    End Function

    ''' <summary>
    ''' Entfernt die Position endgültig (Reorganisation); gelöscht markiert wird mit A_BO.SetLoeschKz.
    ''' </summary>
    Public Function Delete_CODE_POS(ByVal nCODE_POS As CODE_POS) As Boolean
        ' Deletes whether or not CTPloek is '*'; setting the mark instead keeps the row readable
        ' through Read_CODE_POS.
        Return Ausführen(gCnn, "DELETE FROM CODE_POS WHERE CTPcodename = ? AND CTPindex = ?", "CODE_POS", nCODE_POS.CTPcodename, nCODE_POS.CTPindex)
    End Function
End Class

Public Class CODE_POSListe
    Private mListe As New List(Of CODE_POS)

    Public Sub Load_CODE_POS_Liste(ByVal nLimit As String, ByVal nWhere As String)
        mListe = Lesen(Of CODE_POS)(gCnn, "SELECT " & nLimit & " * FROM CODE_POS " & nWhere, "CODE_POS")
    End Sub

    Public ReadOnly Property Count_CODE_POS As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_CODE_POS(ByVal i As Long) As CODE_POS
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Währungskurs (Tabelle WCODE): Kurs WCDwkurs der Währung WCDwcode je Euro ab Datum WCDdatum,
''' WCDwkurs1 der Kehrwert.
''' </summary>
Public Class WCODE
    Public Property WCDwcode As String = ""
    Public Property WCDdatum As Date
    Public Property WCDwkurs As Decimal
    Public Property WCDwkurs1 As Decimal
    Public Property WCDeruser As String = ""
    Public Property WCDerda As Date
    Public Property WCDaeuser As String = ""
    Public Property WCDaeda As Date

    Public Function Read_WCODE(ByVal nWcode As String, ByVal nDatum As Date) As WCODE
        ' WCDdatum must match exactly. With rates stored on two days, a day between them returns
        ' Nothing, not the earlier rate.
        Return LesenEins(Of WCODE)(gCnn, "SELECT * FROM WCODE WHERE WCDwcode = ? AND WCDdatum = ?", "WCODE", nWcode, nDatum)
    End Function

    ''' <summary>
    ''' Neither insert nor update derives WCDwkurs1 from WCDwkurs, so the caller sets both, for
    ''' example a rate of 1.25 with 0.8.
    ''' </summary>
    Public Function Insert_WCODE(ByVal nWCODE As WCODE) As Boolean
        nWCODE.WCDeruser = gWinUser
        nWCODE.WCDerda = Now
        Return Einfügen(gCnn, "WCODE", nWCODE)
    End Function

    Public Function Update_WCODE(ByVal nWCODE As WCODE) As Boolean
        nWCODE.WCDaeuser = gWinUser
        nWCODE.WCDaeda = Now
        ' Keyed on currency plus date, so a rate for a new date is a new row via Insert_WCODE, not
        ' an update.
        Return Ändern(gCnn, "WCODE", nWCODE, {"WCDwcode", "WCDdatum"})
    End Function

    Public Function Delete_WCODE(ByVal nWCODE As WCODE) As Boolean
        ' Removes the rate of one currency on one date only.
        Return Ausführen(gCnn, "DELETE FROM WCODE WHERE WCDwcode = ? AND WCDdatum = ?", "WCODE", nWCODE.WCDwcode, nWCODE.WCDdatum)
    End Function
End Class

Public Class WCODEListe
    Private mListe As New List(Of WCODE)

    Public Sub Load_WCODE_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' Spliced verbatim. For example, nLimit "TOP 1" with nWhere "WHERE WCDwcode = 'USD' ORDER
        ' BY WCDdatum DESC" loads the newest rate of that currency, a lookup that Read_WCODE
        ' cannot do.
        mListe = Lesen(Of WCODE)(gCnn, "SELECT " & nLimit & " * FROM WCODE " & nWhere, "WCODE")
    End Sub

    Public ReadOnly Property Count_WCODE As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_WCODE(ByVal i As Long) As WCODE
        ' 1-based index.
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Definition eines Zusatzfeldes der Adressen (Tabelle FLDREF): Nummer, Name, Typ und die
''' Codetabelle (FLDcodeart) für Auswahlfelder.
''' </summary>
Public Class FLDREF
    ''' <summary>
    ''' Key of the field definition for read, update and delete.
    ''' </summary>
    Public Property FLDnr As Long
    Public Property FLDname As String = ""
    Public Property FLDtyp As String = ""
    Public Property FLDcodeart As String = ""
    Public Property FLDsort As Long

    Public Function Read_FLDREF(ByVal nFLDnr As Long) As FLDREF
        Return LesenEins(Of FLDREF)(gCnn, "SELECT * FROM FLDREF WHERE FLDnr = ?", "FLDREF", nFLDnr)
    End Function

    Public Function Insert_FLDREF(ByVal nFLDREF As FLDREF) As Boolean
        Return Einfügen(gCnn, "FLDREF", nFLDREF)
    End Function

    Public Function Update_FLDREF(ByVal nFLDREF As FLDREF) As Boolean
        Return Ändern(gCnn, "FLDREF", nFLDREF, {"FLDnr"})
    End Function

    Public Function Delete_FLDREF(ByVal nFLDREF As FLDREF) As Boolean
        ' Removes the definition by number only.
        Return Ausführen(gCnn, "DELETE FROM FLDREF WHERE FLDnr = ?", "FLDREF", nFLDREF.FLDnr)
    End Function
End Class

Public Class FLDREFListe
    Private mListe As New List(Of FLDREF)

    Public Sub Load_FLDREF_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' Spliced verbatim. For example, nWhere "ORDER BY FLDsort" loads all definitions sorted by
        ' FLDsort.
        mListe = Lesen(Of FLDREF)(gCnn, "SELECT " & nLimit & " * FROM FLDREF " & nWhere, "FLDREF")
    End Sub

    Public ReadOnly Property Count_FLDREF As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_FLDREF(ByVal i As Long) As FLDREF
        ' 1-based index.
        Return mListe(i - 1)
    End Function
End Class
