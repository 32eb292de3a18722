Imports VELLENIA.syKonstanten
Imports VELLENIA

''' <summary>
''' Nachtrag zu einem Werkvertrag (Tabelle WVERTRAG_NACHTRAG). _PrognoseFaktor ist der Anteil, mit
''' dem der Nachtrag in die Prognose vp eingeht: Zahl 1 der Nachtragsart (Codetabelle NACHTRAGSART)
''' in Prozent, ohne Angabe 100 %.
''' </summary>
Public Class WVERTRAG_NACHTRAG
    ''' <summary>
    ''' Not a column of WVERTRAG_NACHTRAG. It is computed by the subquery in cSelect and read back
    ''' under this alias, so only loads that use cSelect fill it.
    ''' </summary>
    Public Property _PrognoseFaktor As Decimal
    Public Property WVNaeda As Date
    Public Property WVNaeuser As String = ""
    Public Property WVNangebotdat As Date
    Public Property WVNangebotnr As String = ""
    Public Property WVNbrutto As Decimal
    Public Property WVNerda As Date
    Public Property WVNeruser As String = ""
    Public Property WVNgfnrpos As Long
    Public Property WVNgfnummer As Long
    Public Property WVNgrundlage As String = ""
    Public Property WVNloek As String = ""
    Public Property WVNnachtragsart As String = ""
    Public Property WVNnetto As Decimal
    Public Property WVNposnr As Long
    Public Property WVNprognose As String = ""
    Public Property WVNtext As String = ""
    Public Property WVNustproz As Decimal
    Public Property WVNwvnr As Long

    ''' <summary>
    ''' MAX reduces several matching code rows to one value. NULLIF turns a stored 0 into NULL, so a
    ''' zero and a missing code row both fall back to 100 in COALESCE. In that fallback the division
    ''' gives 100 / 100 = factor 1.
    ''' </summary>
    Friend Const cSelect As String = "SELECT WVERTRAG_NACHTRAG.*, COALESCE(NULLIF((SELECT MAX(CTPnum1) FROM CODE_POS WHERE CTPcodename = 'NACHTRAGSART' AND CTPindex = WVNnachtragsart), 0), 100) / 100 AS _PrognoseFaktor FROM WVERTRAG_NACHTRAG"

    Public Function Read_WVERTRAG_NACHTRAG(ByVal nWVNwvnr As Long, ByVal nWVNposnr As Long) As WVERTRAG_NACHTRAG
        ' These columns are unqualified, unlike the other Werkvertrag reads; no joined table in
        ' cSelect shares the WVN prefix.
        Return LesenEins(Of WVERTRAG_NACHTRAG)(gCnn, KDB.Abfrage(cSelect, "", "WHERE WVNwvnr = ? AND WVNposnr = ?"), "WVERTRAG_NACHTRAG", nWVNwvnr, nWVNposnr)
    End Function

    Public Function Insert_WVERTRAG_NACHTRAG(ByVal nWVERTRAG_NACHTRAG As WVERTRAG_NACHTRAG) As Boolean
        nWVERTRAG_NACHTRAG.WVNeruser = gWinUser
        nWVERTRAG_NACHTRAG.WVNerda = Now
        ' The creation stamp is set on the caller's object before the insert.
        Return Einfügen(gCnn, "WVERTRAG_NACHTRAG", KDB.Leerwerte(nWVERTRAG_NACHTRAG))
    End Function

    Public Function Update_WVERTRAG_NACHTRAG(ByVal nWVERTRAG_NACHTRAG As WVERTRAG_NACHTRAG) As Boolean
        nWVERTRAG_NACHTRAG.WVNaeuser = gWinUser
        nWVERTRAG_NACHTRAG.WVNaeda = Now
        ' The key is WVNwvnr plus WVNposnr, and the creation columns are left to KDB.Ohne.
        ' _PrognoseFaktor is a computed alias rather than a table column.
        Return Ändern(gCnn, "WVERTRAG_NACHTRAG", KDB.Leerwerte(nWVERTRAG_NACHTRAG), {"WVNwvnr", "WVNposnr"}, KDB.Ohne(gCnn, "WVERTRAG_NACHTRAG", "WVNeruser", "WVNerda"))
    End Function

    Public Function Delete_WVERTRAG_NACHTRAG(ByVal nWVERTRAG_NACHTRAG As WVERTRAG_NACHTRAG) As Boolean
        ' Only the two key properties of the object are used.
        Return Ausführen(gCnn, "DELETE FROM WVERTRAG_NACHTRAG WHERE WVNwvnr = ? AND WVNposnr = ?", "WVERTRAG_NACHTRAG", nWVERTRAG_NACHTRAG.WVNwvnr, nWVERTRAG_NACHTRAG.WVNposnr)
    End Function
    ''' <summary>
    ''' Betrag in der Projektwährung gerundet: Franken (gPJwcd "CHF") auf 5 Rappen, sonst unverändert.
    ''' </summary>
    Public Shared Function Runden(ByVal nWert As Double) As Double
        ' Any project currency other than CHF returns the value untouched, so 12.37 stays 12.37.
        If gPJwcd <> "CHF" Then Return nWert
        ' Scaling by 20 turns each 0.05 step into one whole unit. For example, 12.37 * 20 = 247.4,
        ' rounded to 247, divided by 20 gives 12.35; 12.38 gives 247.6, then 248, then 12.40.
        Return syFunktionen.MathRound(nWert * 20, 0) / 20
    End Function

End Class

Public Class WVERTRAG_NACHTRAGListe
    Private mListe As New List(Of WVERTRAG_NACHTRAG)

    ''' <summary>
    ''' nMitVertrag: der Where-Text nennt Spalten des Werkvertrags (WVERTRAG.WVprojektnr ...).
    ''' </summary>
    Public Function Load_WVERTRAG_NACHTRAG_Liste(ByVal nLimit As String, ByVal nWhere As String, ByVal nMitVertrag As Boolean) As Boolean
        ' With nMitVertrag, the INNER JOIN text is placed in front of nWhere, so the filter may
        ' name WVERTRAG columns. Nachträge whose WVNwvnr has no WVERTRAG row then drop out. The
        ' trailing space keeps the join text apart from the WHERE keyword.
        mListe = Lesen(Of WVERTRAG_NACHTRAG)(gCnn, KDB.Abfrage(WVERTRAG_NACHTRAG.cSelect, nLimit, If(nMitVertrag, "INNER JOIN WVERTRAG ON WVwvnr = WVNwvnr ", "") & nWhere), "WVERTRAG_NACHTRAG")
        Return True
    End Function

    Public ReadOnly Property Count_WVERTRAG_NACHTRAG As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_WVERTRAG_NACHTRAG(ByVal i As Long) As WVERTRAG_NACHTRAG
        ' The index is 1-based, and any i outside 1..Count returns Nothing rather than raising an
        ' error.
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Summe der Nachträge eines Werkvertrags. nUstNeu: brutto mit dem Steuersatz nUstproz neu
''' gerechnet (Satz des Vertrags wurde geändert); nMitFaktor: jeder Nachtrag mit seinem
''' Prognosefaktor gewichtet (Anteil in der Prognose vp).
''' </summary>
Public Class Werkvertrag_Nachträge
    ''' <summary>
    ''' Both totals start at 0 and stay 0 when the contract has no Nachtrag.
    ''' </summary>
    Public ReadOnly Property nt_netto As Decimal
    Public ReadOnly Property nt_brutto As Decimal

    Public Sub New(ByVal nWVwvnr As Long, ByVal nUstNeu As Boolean, ByVal nUstproz As Decimal, ByVal nMitFaktor As Boolean)
        Dim liste As New WVERTRAG_NACHTRAGListe
        ' The contract number is a Long, so the concatenated WHERE text holds only digits. No
        ' limit text is given and no WVERTRAG join is used.
        liste.Load_WVERTRAG_NACHTRAG_Liste("", "WHERE WVNwvnr = " & nWVwvnr, False)
        For i As Long = 1 To liste.Count_WVERTRAG_NACHTRAG
            With liste.Get_WVERTRAG_NACHTRAG(i)
                ' Without nMitFaktor, every Nachtrag counts in full with factor 1.
                Dim faktor As Decimal = If(nMitFaktor, ._PrognoseFaktor, 1D)
                ' Example with nUstNeu: WVNnetto 1000 and nUstproz 20 give MathRound(1000 * 120 /
                ' 100, 2) = 1200, whatever WVNbrutto holds. The stored WVNustproz is not consulted
                ' in either branch.
                Dim brutto As Decimal = If(nUstNeu, syFunktionen.MathRound(.WVNnetto * (100 + nUstproz) / 100, 2), .WVNbrutto)
                ' Netto and brutto get the same factor. With factor 0.5, the example above adds
                ' 500 to nt_netto and 600 to nt_brutto. The assignment goes to the backing fields
                ' of the ReadOnly properties.
                _nt_netto += .WVNnetto * faktor
                _nt_brutto += brutto * faktor
            End With
        Next
    End Sub
End Class
