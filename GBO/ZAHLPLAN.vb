Imports VELLENIA.syKonstanten

''' <summary>
''' Zahlungsplan (Tabelle ZAHLPLAN, Name ZPKzpname) als Vorlage der Zahlungstermine eines
''' Kaufvertrags; ZPKgrundlage "KV"/"GU", ZPKland die Länderversion.
''' </summary>
Public Class ZAHLPLAN
    Public Property ZPKaeda As Date
    Public Property ZPKaeuser As String = ""
    Public Property ZPKbemerkung As String = ""
    Public Property ZPKbezeichnung As String = ""
    Public Property ZPKerda As Date
    Public Property ZPKeruser As String = ""
    Public Property ZPKgrundlage As String = ""
    Public Property ZPKland As String = ""
    Public Property ZPKloek As String = ""
    Public Property ZPKsort As Decimal
    Public Property ZPKvorlagedokument As String = ""
    ''' <summary>
    ''' The sole key of the plan: Read_ZAHLPLAN, Update_ZAHLPLAN and the join in
    ''' ZAHLPLAN_POS.SqlListe all match on it.
    ''' </summary>
    Public Property ZPKzpname As String = ""

    Public Function Read_ZAHLPLAN(ByVal nZpname As String) As ZAHLPLAN
        ' Exactly one name is matched, with no join, so the result holds the ZAHLPLAN columns
        ' only.
        Return LesenEins(Of ZAHLPLAN)(gCnn, "SELECT * FROM ZAHLPLAN WHERE ZPKzpname = ?", "ZAHLPLAN", nZpname)
    End Function

    Public Function Insert_ZAHLPLAN(ByVal nZAHLPLAN As ZAHLPLAN) As Boolean
        nZAHLPLAN.ZPKeruser = gWinUser
        nZAHLPLAN.ZPKerda = Now
        ' Unlike the Werkvertrag tables, the object goes to Einfügen without KDB.Leerwerte. The
        ' creation stamp is set on the caller's object first.
        Return Einfügen(gCnn, "ZAHLPLAN", nZAHLPLAN)
    End Function

    Public Function Update_ZAHLPLAN(ByVal nZAHLPLAN As ZAHLPLAN) As Boolean
        nZAHLPLAN.ZPKaeuser = gWinUser
        nZAHLPLAN.ZPKaeda = Now
        ' The row is keyed on ZPKzpname alone. SpaltenOhne is given the creation columns, which
        ' only Insert_ZAHLPLAN stamps.
        Return Ändern(gCnn, "ZAHLPLAN", nZAHLPLAN, {"ZPKzpname"}, SpaltenOhne(gCnn, "ZAHLPLAN", "ZPKeruser", "ZPKerda"))
    End Function
End Class

Public Class ZAHLPLANListe
    Private mListe As New List(Of ZAHLPLAN)

    Public Sub Load_ZAHLPLAN_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' nLimit goes between SELECT and *, and nWhere after the table name with its own WHERE
        ' keyword.
        mListe = Lesen(Of ZAHLPLAN)(gCnn, "SELECT " & nLimit & " * FROM ZAHLPLAN " & nWhere, "ZAHLPLAN")
    End Sub

    Public ReadOnly Property Count_ZAHLPLAN As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_ZAHLPLAN(ByVal i As Long) As ZAHLPLAN
        ' Range handling for i is left to Eintrag, as in the other GBO lists that use it.
        Return Eintrag(mListe, i)
    End Function
End Class

''' <summary>
''' Termin eines Zahlungsplans (Tabelle ZAHLPLAN_POS): Zahlungstermin-Code, Anteil in Prozent,
''' Einbehalt; Grundlage und Land aus dem Zahlungsplan.
''' </summary>
Public Class ZAHLPLAN_POS
    Public Property ZPPaeda As Date
    Public Property ZPPaeuser As String = ""
    Public Property ZPPanteil As Decimal
    Public Property ZPPbezeichnung As String = ""
    Public Property ZPPeinbehalt As Decimal
    Public Property ZPPerda As Date
    Public Property ZPPeruser As String = ""
    Public Property ZPPloek As String = ""
    Public Property ZPPmwst As Boolean
    Public Property ZPPposnr As Long
    Public Property ZPPzahlungstermin As String = ""
    Public Property ZPPzpname As String = ""
    ' aus verknüpften Tabellen
    Public Property _ZPKgrundlage As String = ""
    Public Property _ZPKland As String = ""

    ''' <summary>
    ''' The text ends with a space so a WHERE clause can be appended directly. The LEFT JOIN keeps
    ''' positions whose ZPPzpname matches no plan.
    ''' </summary>
    Friend Const SqlListe As String = "SELECT ZAHLPLAN_POS.*, ZPKgrundlage AS _ZPKgrundlage, ZPKland AS _ZPKland FROM ZAHLPLAN_POS LEFT JOIN ZAHLPLAN ON ZPKzpname = ZPPzpname "

    Public Function Read_ZAHLPLAN_POS(ByVal nZpname As String, ByVal nPosnr As Long) As ZAHLPLAN_POS
        ' The WHERE is appended to the shared SqlListe, so a single position carries the same
        ' joined plan fields as the list.
        Return LesenEins(Of ZAHLPLAN_POS)(gCnn, SqlListe & "WHERE ZPPzpname = ? AND ZPPposnr = ?", "ZAHLPLAN_POS", nZpname, nPosnr)
    End Function

    Public Function Insert_ZAHLPLAN_POS(ByVal nZAHLPLAN_POS As ZAHLPLAN_POS) As Boolean
        nZAHLPLAN_POS.ZPPeruser = gWinUser
        nZAHLPLAN_POS.ZPPerda = Now
        ' The object goes to Einfügen without KDB.Leerwerte, like ZAHLPLAN.
        Return Einfügen(gCnn, "ZAHLPLAN_POS", nZAHLPLAN_POS)
    End Function

    Public Function Update_ZAHLPLAN_POS(ByVal nZAHLPLAN_POS As ZAHLPLAN_POS) As Boolean
        nZAHLPLAN_POS.ZPPaeuser = gWinUser
        nZAHLPLAN_POS.ZPPaeda = Now
        ' The key is the plan name plus the position number. The creation columns are passed to
        ' SpaltenOhne as in Update_ZAHLPLAN.
        Return Ändern(gCnn, "ZAHLPLAN_POS", nZAHLPLAN_POS, {"ZPPzpname", "ZPPposnr"}, SpaltenOhne(gCnn, "ZAHLPLAN_POS", "ZPPeruser", "ZPPerda"))
    End Function

    Public Function Delete_ZAHLPLAN_POS(ByVal nZAHLPLAN_POS As ZAHLPLAN_POS) As Boolean
        ' Only ZPPzpname and ZPPposnr of the object are used.
        Return Ausführen(gCnn, "DELETE FROM ZAHLPLAN_POS WHERE ZPPzpname = ? AND ZPPposnr = ?", "ZAHLPLAN_POS", nZAHLPLAN_POS.ZPPzpname, nZAHLPLAN_POS.ZPPposnr)
    End Function
End Class

Public Class ZAHLPLAN_POSListe
    Private mListe As New List(Of ZAHLPLAN_POS)

    Public Sub Load_ZAHLPLAN_POS_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' nLimit is inserted after "SELECT ", which occurs only once in SqlListe. With nLimit "",
        ' this leaves a double space, which SQL ignores.
        mListe = Lesen(Of ZAHLPLAN_POS)(gCnn, ZAHLPLAN_POS.SqlListe.Replace("SELECT ", "SELECT " & nLimit & " ") & nWhere, "ZAHLPLAN_POS")
    End Sub

    Public ReadOnly Property Count_ZAHLPLAN_POS As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_ZAHLPLAN_POS(ByVal i As Long) As ZAHLPLAN_POS
        ' Index handling is delegated to Eintrag.
        Return Eintrag(mListe, i)
    End Function
End Class
