Imports OleDb
Imports VELLENIA.syKonstanten

''' <summary>
''' Kontaktinformationen einer Adresse (Tabelle AD_CI): weitere Telefonnummern und E-Mails je
''' Art (Code, z.B. 003/004 = E-Mail 2/3); ACIcti ist die Nummer für die Anruferkennung. Die Art
''' "000" hält die Telefonnummern der Adresse selbst (ADRESSE.Insert/Update).
''' </summary>
Public Class AD_CI
    ''' <summary>
    ''' Together with ACIart this number identifies a row. Read_AD_CI, Update_AD_CI and Delete_AD_CI
    ''' all key on exactly these two columns.
    ''' </summary>
    Public Property ACIadnr As Long
    Public Property ACIart As String = ""
    Public Property ACIkontakt As String = ""
    ''' <summary>
    ''' Whatever the caller puts here is overwritten. Insert_AD_CI and Update_AD_CI recompute it
    ''' from ACIkontakt with AdCtiNummer right before writing, so the stored CTI number and the
    ''' contact text come from the same call.
    ''' </summary>
    Public Property ACIcti As String = ""

    ''' <summary>
    ''' The two ? placeholders are bound in order, nACIadnr first and then nACIart. The art is
    ''' compared as text, so "3" does not match "003".
    ''' </summary>
    Public Function Read_AD_CI(ByVal nACIadnr As Long, ByVal nACIart As String) As AD_CI
        Return LesenEins(Of AD_CI)(gCnn, "SELECT * FROM AD_CI WHERE ACIadnr = ? AND ACIart = ?", "AD_CI", nACIadnr, nACIart)
    End Function

    Public Function Insert_AD_CI(ByVal nAD_CI As AD_CI) As Boolean
        ' The passed object itself is changed, so the caller sees the new ACIcti after the call.
        nAD_CI.ACIcti = AdCtiNummer(nAD_CI.ACIkontakt)
        Return AdNeu(gCnn, "AD_CI", nAD_CI)
    End Function

    Public Function Update_AD_CI(ByVal nAD_CI As AD_CI) As Boolean
        nAD_CI.ACIcti = AdCtiNummer(nAD_CI.ACIkontakt)
        ' ACIadnr and ACIart are handed over as the key columns, the same pair that Read_AD_CI and
        ' Delete_AD_CI filter on.
        Return AdSchreiben(gCnn, "AD_CI", nAD_CI, {"ACIadnr", "ACIart"})
    End Function

    Public Function Delete_AD_CI(ByVal nAD_CI As AD_CI) As Boolean
        ' Rows of art "000" are also deleted and recreated by ADRESSE.Rufnummern_speichern after
        ' each successful insert or update of the address. Deleting one here therefore lasts only
        ' until the address is saved again.
        Return Ausführen(gCnn, "DELETE FROM AD_CI WHERE ACIadnr = ? AND ACIart = ?", "AD_CI", nAD_CI.ACIadnr, nAD_CI.ACIart)
    End Function
End Class

Public Class AD_CIListe
    ''' <summary>
    ''' The list starts empty, so before any load Count_AD_CI is 0 and Get_AD_CI fails for every
    ''' index.
    ''' </summary>
    Private mListe As New List(Of AD_CI)

    Public Sub Load_AD_CI_Liste(ByVal nLimit As String, ByVal nWhere As String, Optional ByVal nCnn As Object = Nothing)
        ' nLimit sits between SELECT and the column list, and nWhere is appended verbatim, so
        ' nWhere must carry its own WHERE and ORDER BY keywords. For example, nLimit "TOP 5" and
        ' nWhere "WHERE ACIadnr = 7" give "SELECT TOP 5 * FROM AD_CI WHERE ACIadnr = 7". The
        ' optional nCnn and gCnn are both passed to Verbindung, which picks the connection used.
        mListe = Lesen(Of AD_CI)(Verbindung(nCnn, gCnn), "SELECT " & nLimit & " * FROM AD_CI " & nWhere, "AD_CI")
    End Sub

    ''' <summary>
    ''' Anruferkennung: die Adressnummern (ACIadnr) zum WHERE-Text auf ACIcti mit GROUP BY ACIadnr.
    ''' </summary>
    Public Sub Load_AD_CI_ListeTapi(ByVal nWhere As String)
        ' Only ACIadnr is selected, so each loaded entry has its other properties at their
        ' defaults ("" for ACIart, ACIkontakt and ACIcti). The WHERE and GROUP BY come entirely
        ' from nWhere.
        mListe = Lesen(Of AD_CI)(gCnn, "SELECT ACIadnr FROM AD_CI " & nWhere, "AD_CI")
    End Sub

    Public ReadOnly Property Count_AD_CI As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_AD_CI(ByVal i As Long) As AD_CI
        ' The index is 1-based: i = 1 reads mListe(0), while 0, negatives or values above
        ' Count_AD_CI raise the list's out-of-range exception.
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Wert eines eigenen Feldes (FLDREF) einer Adresse (Tabelle AD_FLD); ein Feld kann mehrere
''' Positionen haben. Datum als yyyyMMdd, Zahl als "0000000000.00", damit der Textvergleich stimmt.
''' </summary>
Public Class AD_FLD
    ''' <summary>
    ''' ADFadnr, ADFnr and ADFpos form the key used by Update_AD_FLD and Delete_AD_FLD. ADFnr is
    ''' matched against FLDREF.FLDnr when lists are loaded.
    ''' </summary>
    Public Property ADFadnr As Long
    Public Property ADFnr As Long
    Public Property ADFpos As Long
    Public Property ADFwert As String = ""
    ''' <summary>
    ''' These three are filled only by the FLDREF aliases in Load_AD_FLD_Liste. Read any other way,
    ''' they stay "".
    ''' </summary>
    Public Property _FLDname As String = ""
    Public Property _FLDtyp As String = ""
    Public Property _FLDcodeart As String = ""

    Public Function Insert_AD_FLD(ByVal nAD_FLD As AD_FLD) As Boolean
        Return AdNeu(gCnn, "AD_FLD", nAD_FLD)
    End Function

    Public Function Update_AD_FLD(ByVal nAD_FLD As AD_FLD) As Boolean
        Return AdSchreiben(gCnn, "AD_FLD", nAD_FLD, {"ADFadnr", "ADFnr", "ADFpos"})
    End Function

    Public Function Delete_AD_FLD(ByVal nAD_FLD As AD_FLD) As Boolean
        ' All three key parts are required, so only this one position ADFpos is removed, not the
        ' field's other positions.
        Return Ausführen(gCnn, "DELETE FROM AD_FLD WHERE ADFadnr = ? AND ADFnr = ? AND ADFpos = ?", "AD_FLD", nAD_FLD.ADFadnr, nAD_FLD.ADFnr, nAD_FLD.ADFpos)
    End Function
End Class

Public Class AD_FLDListe
    Private mListe As New List(Of AD_FLD)
    ''' <summary>
    ''' Kept separately from mListe.Count. Each load sets it to the number of rows read, and the
    ''' Count_AD_FLD setter can change it without touching the list.
    ''' </summary>
    Private mAnzahl As Long

    Public Sub Load_AD_FLD_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' The LEFT JOIN keeps values whose ADFnr has no FLDREF row. The field name, type and code
        ' art come in under aliases that match the underscore properties.
        mListe = Lesen(Of AD_FLD)(gCnn, "SELECT " & nLimit & " AD_FLD.*, FLDREF.FLDname AS _FLDname, FLDREF.FLDtyp AS _FLDtyp, FLDREF.FLDcodeart AS _FLDcodeart" &
                                  " FROM AD_FLD LEFT JOIN FLDREF ON FLDREF.FLDnr = AD_FLD.ADFnr " & nWhere, "AD_FLD")
        mAnzahl = mListe.Count
    End Sub

    ''' <summary>
    ''' Suche über die eigenen Felder: die Adressnummern zum WHERE-Text (mit GROUP BY ADFadnr);
    ''' nSQL ist eine Unterabfrage auf Adressnummern, die zusätzlich gelten muss; nBezug verbindet
    ''' für Code-Felder den Text der Code-Tabelle (CTPtxt1).
    ''' </summary>
    Public Sub Load_AD_FLD_ListeSuch(ByVal nLimit As String, ByVal nWhere As String, ByVal nSQL As String, ByVal nBezug As Boolean)
        Dim where As String = nWhere
        ' A blank or whitespace-only nSQL adds nothing. Otherwise it becomes "AD_FLD.ADFadnr IN
        ' (...)" and AdBedingung merges it into the caller's WHERE text; for example, nSQL "SELECT
        ' ADadnr FROM ADRESSE" restricts the hits to the numbers that subquery returns.
        If Trim(nSQL) <> "" Then where = AdBedingung(where, "AD_FLD.ADFadnr IN (" & nSQL & ")")
        Dim von As String = "AD_FLD"
        ' The joins are also added when the WHERE text mentions CTPtxt in any casing, because such
        ' a condition needs CODE_POS even when nBezug is False. The INNER JOIN drops values
        ' without a field definition, while the LEFT JOIN to CODE_POS keeps values whose text
        ' matches no code index of the field's code art.
        If nBezug OrElse where.IndexOf("CTPtxt", StringComparison.OrdinalIgnoreCase) >= 0 Then
            von = "(AD_FLD INNER JOIN FLDREF ON FLDREF.FLDnr = AD_FLD.ADFnr) LEFT JOIN CODE_POS ON CODE_POS.CTPcodename = FLDREF.FLDcodeart AND CODE_POS.CTPindex = AD_FLD.ADFwert"
        End If
        ' Only ADFadnr is read, so each entry carries just the address number that Get_AD_FLD_such
        ' returns.
        mListe = Lesen(Of AD_FLD)(gCnn, "SELECT " & nLimit & " AD_FLD.ADFadnr FROM " & von & " " & where, "AD_FLD")
        mAnzahl = mListe.Count
    End Sub

    ''' <summary>
    ''' Anzahl der Einträge; der Aufrufer darf sie setzen (Get_AD_FLD_such liefert dann 0).
    ''' </summary>
    Public Property Count_AD_FLD As Long
        Get
            Return mAnzahl
        End Get
        Set(ByVal value As Long)
            mAnzahl = value
        End Set
    End Property

    Public Function Get_AD_FLD(ByVal i As Long) As AD_FLD
        ' This is 1-based like the other lists but has no bounds check. Unlike Get_AD_FLD_such, an
        ' index outside 1 to the list length throws.
        Return mListe(i - 1)
    End Function

    ''' <summary>
    ''' Die Adressnummer des i-ten Treffers der Suche, 0 wenn es ihn nicht gibt.
    ''' </summary>
    Public Function Get_AD_FLD_such(ByVal i As Long) As Long
        ' The index is checked against the list's real length, so 0, negatives and values past the
        ' end return 0 instead of throwing.
        If i < 1 OrElse i > mListe.Count Then Return 0
        Return mListe(i - 1).ADFadnr
    End Function
End Class

''' <summary>
''' Interessentenprofil einer Adresse (Tabelle AD_INT), je Art "W" (Wohnung) und "G" (Gewerbe):
''' Ankreuzfelder ADI11..ADI65 (CheckState 0/1) und Freifelder ADIf01..ADIf09.
''' </summary>
Public Class AD_INT
    ''' <summary>
    ''' The pair ADIadnr/ADIart is what Read_AD_INT and Delete_AD_INT filter on and what
    ''' Update_AD_INT passes as its key.
    ''' </summary>
    Public Property ADIadnr As Long
    Public Property ADIart As String = ""
    Public Property ADI11 As Integer
    Public Property ADI12 As Integer
    Public Property ADI13 As Integer
    Public Property ADI14 As Integer
    Public Property ADI15 As Integer
    Public Property ADI21 As Integer
    Public Property ADI22 As Integer
    Public Property ADI23 As Integer
    Public Property ADI24 As Integer
    Public Property ADI25 As Integer
    Public Property ADI31 As Integer
    Public Property ADI32 As Integer
    Public Property ADI33 As Integer
    Public Property ADI34 As Integer
    Public Property ADI35 As Integer
    Public Property ADI41 As Integer
    Public Property ADI42 As Integer
    Public Property ADI43 As Integer
    Public Property ADI44 As Integer
    Public Property ADI45 As Integer
    Public Property ADI51 As Integer
    Public Property ADI52 As Integer
    Public Property ADI53 As Integer
    Public Property ADI54 As Integer
    Public Property ADI55 As Integer
    Public Property ADI61 As Integer
    Public Property ADI62 As Integer
    Public Property ADI63 As Integer
    Public Property ADI64 As Integer
    Public Property ADI65 As Integer
    Public Property ADIf01 As String = ""
    Public Property ADIf02 As String = ""
    Public Property ADIf03 As String = ""
    Public Property ADIf04 As String = ""
    Public Property ADIf05 As String = ""
    Public Property ADIf06 As String = ""
    Public Property ADIf07 As String = ""
    Public Property ADIf08 As String = ""
    Public Property ADIf09 As String = ""
    Public Property ADIbem As String = ""

    Public Function Read_AD_INT(ByVal nADIadnr As Long, ByVal nADIart As String) As AD_INT
        Return LesenEins(Of AD_INT)(gCnn, "SELECT * FROM AD_INT WHERE ADIadnr = ? AND ADIart = ?", "AD_INT", nADIadnr, nADIart)
    End Function

    Public Function Insert_AD_INT(ByVal nAD_INT As AD_INT) As Boolean
        Return AdNeu(gCnn, "AD_INT", nAD_INT)
    End Function

    Public Function Update_AD_INT(ByVal nAD_INT As AD_INT) As Boolean
        Return AdSchreiben(gCnn, "AD_INT", nAD_INT, {"ADIadnr", "ADIart"})
    End Function

    Public Function Delete_AD_INT(ByVal nAD_INT As AD_INT) As Boolean
        Return Ausführen(gCnn, "DELETE FROM AD_INT WHERE ADIadnr = ? AND ADIart = ?", "AD_INT", nAD_INT.ADIadnr, nAD_INT.ADIart)
    End Function
End Class

Public Class AD_INTListe
    Private mListe As New List(Of AD_INT)

    Public Sub Load_AD_INT_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' Same pattern as the other lists: nLimit goes between SELECT and *, and nWhere is
        ' appended verbatim with its own keywords.
        mListe = Lesen(Of AD_INT)(gCnn, "SELECT " & nLimit & " * FROM AD_INT " & nWhere, "AD_INT")
    End Sub

    Public ReadOnly Property Count_AD_INT As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_AD_INT(ByVal i As Long) As AD_INT
        ' 1-based; index 0 or anything past Count_AD_INT throws.
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Lieferantenbewertung einer Adresse (Tabelle AD_LB) je Datum; ALBgesamt ist die Summe der
''' Noten.
''' </summary>
Public Class AD_LB
    Public Property ALBadnr As Long
    ''' <summary>
    ''' ALBdatum is part of the key, so Read_AD_LB and Delete_AD_LB compare the full Date value for
    ''' equality, including any time of day.
    ''' </summary>
    Public Property ALBdatum As Date
    Public Property ALBjahr As String = ""
    Public Property ALBpreis As Integer
    Public Property ALBtermin As Integer
    Public Property ALBqualität As Integer
    Public Property ALBumwelt As Integer
    Public Property ALBsicherheit As Integer
    Public Property ALBreklamation As Integer
    Public Property ALBrechnung As Integer
    ''' <summary>
    ''' Nothing here adds the notes up; Insert_AD_LB and Update_AD_LB write whatever total the
    ''' caller has set.
    ''' </summary>
    Public Property ALBgesamt As Integer
    Public Property ALBuser As String = ""

    Public Function Read_AD_LB(ByVal nALBadnr As Long, ByVal nALBdatum As Date) As AD_LB
        Return LesenEins(Of AD_LB)(gCnn, "SELECT * FROM AD_LB WHERE ALBadnr = ? AND ALBdatum = ?", "AD_LB", nALBadnr, nALBdatum)
    End Function

    Public Function Insert_AD_LB(ByVal nAD_LB As AD_LB) As Boolean
        Return AdNeu(gCnn, "AD_LB", nAD_LB)
    End Function

    Public Function Update_AD_LB(ByVal nAD_LB As AD_LB) As Boolean
        ' The update keys on address and date, the same pair that Read_AD_LB and Delete_AD_LB use.
        Return AdSchreiben(gCnn, "AD_LB", nAD_LB, {"ALBadnr", "ALBdatum"})
    End Function

    Public Function Delete_AD_LB(ByVal nAD_LB As AD_LB) As Boolean
        Return Ausführen(gCnn, "DELETE FROM AD_LB WHERE ALBadnr = ? AND ALBdatum = ?", "AD_LB", nAD_LB.ALBadnr, nAD_LB.ALBdatum)
    End Function
End Class

Public Class AD_LBListe
    Private mListe As New List(Of AD_LB)

    Public Sub Load_AD_LB_Liste(ByVal nLimit As String, ByVal nWhere As String)
        mListe = Lesen(Of AD_LB)(gCnn, "SELECT " & nLimit & " * FROM AD_LB " & nWhere, "AD_LB")
    End Sub

    Public ReadOnly Property Count_AD_LB As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_AD_LB(ByVal i As Long) As AD_LB
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Treffer der Adresssuche je Benutzer (Tabelle AD_SUC). Eine Suche in zwei Schritten legt die
''' Treffer des ersten unter "Benutzer+" ab; Update_AD_SUC übernimmt davon die des zweiten (Schnitt).
''' Die Liste liest die Adressfelder dazu.
''' </summary>
Public Class AD_SUC
    Public Property ADSbenutzer As String = ""
    ''' <summary>
    ''' ADSadnr is the only link to ADRESSE. The address fields below are filled by the ADRESSE.*
    ''' join in Load_AD_SUC_Liste.
    ''' </summary>
    Public Property ADSadnr As Long
    Public Property ADadnr As Long
    Private mADsube As String = ""
    Public Property ADsube As String
        Get
            Return mADsube
        End Get
        Set(ByVal value As String)
            mADsube = value
        End Set
    End Property
    Public Property ADznf1 As String = ""
    Public Property ADvnf2 As String = ""
    Public Property ADstrasse As String = ""
    Public Property ADland As String = ""
    Public Property ADplz As String = ""
    Public Property ADort As String = ""
    Public Property ADtelp As String = ""
    Public Property ADtelf As String = ""
    Public Property ADmobil1 As String = ""
    Public Property ADmobil2 As String = ""
    Public Property ADemail As String = ""
    Public Property ADfunktion As String = ""
    Public Property ADgebdatum As Date
    Public Property ADbemerkung As String = ""
    Public Property ADzustaendig As String = ""
    Public Property ADloek As String = ""
    Public Property ADaeuser As String = ""
    Public Property ADaeda As Date
    ''' <summary>
    ''' Search term of the address's firm, found through ADfadnr by a subquery in Load_AD_SUC_Liste.
    ''' </summary>
    Public Property _ADsube As String = ""

    Public Function Insert_AD_SUC(ByVal nAD_SUC As AD_SUC) As Boolean
        ' Number 0 is refused with False, and nothing is written.
        If nAD_SUC.ADSadnr = 0 Then Return False
        ' eine Adresse steht je Benutzer nur einmal in den Treffern
        Dim o As Object = AdWert(gCnn, "SELECT COUNT(*) FROM AD_SUC WHERE ADSbenutzer = ? AND ADSadnr = ?", "AD_SUC", nAD_SUC.ADSbenutzer, nAD_SUC.ADSadnr)
        ' An existing row counts as success, so adding the same hit twice returns True both times.
        ' A Nothing result from AdWert is treated as no row.
        If o IsNot Nothing AndAlso CLng(o) > 0 Then Return True
        ' Only the user and the address number are stored; the address data is read again from
        ' ADRESSE when the list loads.
        Return Ausführen(gCnn, "INSERT INTO AD_SUC (ADSbenutzer, ADSadnr) VALUES (?, ?)", "AD_SUC", nAD_SUC.ADSbenutzer, nAD_SUC.ADSadnr)
    End Function

    ''' <summary>
    ''' Zweiter Suchschritt: ein Treffer des ersten ("Benutzer+") wird Treffer des Benutzers.
    ''' </summary>
    Public Function Update_AD_SUC(ByVal nAD_SUC As AD_SUC) As Boolean
        ' TrimEnd removes every trailing "+", so "Meier+" and "Meier" both give "Meier". An empty
        ' name, or one made only of "+", falls back to gWinUser.
        Dim benutzer As String = nAD_SUC.ADSbenutzer.TrimEnd("+"c)
        If benutzer = "" Then benutzer = gWinUser
        ' Renames only this address's row from "Meier+" to "Meier". First-step hits that are never
        ' taken over stay under "Meier+" until Delete_AD_SUC removes them.
        Return Ausführen(gCnn, "UPDATE AD_SUC SET ADSbenutzer = ? WHERE ADSbenutzer = ? AND ADSadnr = ?", "AD_SUC", benutzer, benutzer & "+", nAD_SUC.ADSadnr)
    End Function

    ''' <summary>
    ''' Löscht alle Treffer eines Benutzers (auch die des ersten Suchschritts).
    ''' </summary>
    Public Function Delete_AD_SUC(ByVal nBenutzer As String) As Boolean
        ' Pass the name without "+": "Meier" removes the rows of both "Meier" and "Meier+".
        Return Ausführen(gCnn, "DELETE FROM AD_SUC WHERE ADSbenutzer = ? OR ADSbenutzer = ?", "AD_SUC", nBenutzer, nBenutzer & "+")
    End Function

    ''' <summary>
    ''' Entfernt eine Adresse aus den Treffern des Benutzers.
    ''' </summary>
    Public Function Delete_AD_SUC_Single(ByVal nAD_SUC As AD_SUC) As Boolean
        ' ADSbenutzer is compared exactly, so a first-step hit is removed only when the name
        ' includes the trailing "+".
        Return Ausführen(gCnn, "DELETE FROM AD_SUC WHERE ADSbenutzer = ? AND ADSadnr = ?", "AD_SUC", nAD_SUC.ADSbenutzer, nAD_SUC.ADSadnr)
    End Function
End Class

Public Class AD_SUCListe
    Private mListe As New List(Of AD_SUC)

    Public Sub Load_AD_SUC_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' nWhere must select the user's rows. The LEFT JOIN keeps hits even when no ADRESSE row
        ' matches, and the correlated subquery adds the firm's search term as _ADsube.
        mListe = Lesen(Of AD_SUC)(gCnn, "SELECT " & nLimit & " AD_SUC.ADSbenutzer, AD_SUC.ADSadnr, ADRESSE.*" &
                                  ", (SELECT F.ADsube FROM ADRESSE F WHERE F.ADadnr = ADRESSE.ADfadnr) AS _ADsube" &
                                  " FROM AD_SUC LEFT JOIN ADRESSE ON ADRESSE.ADadnr = AD_SUC.ADSadnr " & nWhere, "AD_SUC")
    End Sub

    Public ReadOnly Property Count_AD_SUC As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_AD_SUC(ByVal i As Long) As AD_SUC
        Return mListe(i - 1)
    End Function
End Class
