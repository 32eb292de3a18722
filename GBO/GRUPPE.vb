Imports OleDb
Imports VELLENIA.syKonstanten

''' <summary>
''' Adressgruppe (Tabelle GRUPPE), Schlüssel Hauptgruppe, Projekt (0 = allgemein) und Gruppe;
''' GRPauto ist die Region/Liste, für die Adressen automatisch zugeordnet werden.
''' </summary>
Public Class GRUPPE
    Public Property GRPhgruppe As String = ""
    Public Property GRPprojektnr As Long
    Public Property GRPgruppe As String = ""
    Public Property GRPart As String = ""
    Public Property GRPbezeichnung As String = ""
    Public Property GRPauto As String = ""
    Public Property GRPloek As String = ""
    Public Property GRPeruser As String = ""
    Public Property GRPerda As Date
    Public Property GRPaeuser As String = ""
    Public Property GRPaeda As Date

    ''' <summary>
    ''' Looks up one group by its full three-part key of main group, project and group code.
    ''' Vorhanden in GRUPPE_MBR relies on the same LesenEins helper giving Nothing when no row
    ''' matches.
    ''' </summary>
    Public Function Read_GRUPPE(ByVal nHgruppe As String, ByVal nProjektnr As Long, ByVal nGruppe As String) As GRUPPE
        Return LesenEins(Of GRUPPE)(gCnn, "SELECT * FROM GRUPPE WHERE GRPhgruppe = ? AND GRPprojektnr = ? AND GRPgruppe = ?", "GRUPPE", nHgruppe, nProjektnr, nGruppe)
    End Function

    ''' <summary>
    ''' Die (nicht gelöschte) Gruppe, der Adressen der Region nAuto automatisch angehören.
    ''' </summary>
    Public Function Read_GRUPPE_auto(ByVal nAuto As String) As GRUPPE
        ' A blank or whitespace-only region returns Nothing without querying. This means a group
        ' whose GRPauto is empty is never picked as an automatic group.
        If Trim(nAuto) = "" Then Return Nothing
        ' Rows whose GRPloek is "*" are skipped, while NULL or any other value counts as live. If
        ' several live groups share one region, sorting by main group and then group code puts,
        ' for example, main group "A" ahead of "B".
        Return LesenEins(Of GRUPPE)(gCnn, "SELECT * FROM GRUPPE WHERE GRPauto = ? AND (GRPloek IS NULL OR GRPloek <> '*') ORDER BY GRPhgruppe, GRPgruppe", "GRUPPE", nAuto)
    End Function

    ''' <summary>
    ''' Only the creation stamps are set here; the change stamps keep their defaults until
    ''' Update_GRUPPE runs.
    ''' </summary>
    Public Function Insert_GRUPPE(ByVal nGRUPPE As GRUPPE) As Boolean
        nGRUPPE.GRPeruser = gWinUser
        nGRUPPE.GRPerda = Now
        Return AdNeu(gCnn, "GRUPPE", nGRUPPE)
    End Function

    ''' <summary>
    ''' Schreibt die Gruppe zurück; nAlteHgruppe ist die bisherige Hauptgruppe (die Mitglieder
    ''' wandern mit).
    ''' </summary>
    Public Function Update_GRUPPE(ByVal nGRUPPE As GRUPPE, ByVal nAlteHgruppe As String) As Boolean
        ' The stamps are set on the caller's object before writing, so the caller sees the same
        ' user and time that were stored.
        nGRUPPE.GRPaeuser = gWinUser
        nGRUPPE.GRPaeda = Now
        ' The WHERE clause uses nAlteHgruppe, so the row is still found when SET moves it to a new
        ' main group. Project and group code are never changed by this update. Nothing text values
        ' are written as "". If this update fails, the members are left alone and False is
        ' returned.
        If Not Ausführen(gCnn, "UPDATE GRUPPE SET GRPhgruppe = ?, GRPart = ?, GRPbezeichnung = ?, GRPauto = ?, GRPloek = ?, GRPaeuser = ?, GRPaeda = ?" &
                         " WHERE GRPhgruppe = ? AND GRPprojektnr = ? AND GRPgruppe = ?", "GRUPPE",
                         nGRUPPE.GRPhgruppe, nGRUPPE.GRPart, If(nGRUPPE.GRPbezeichnung, ""), If(nGRUPPE.GRPauto, ""), If(nGRUPPE.GRPloek, ""), gWinUser, nGRUPPE.GRPaeda,
                         nAlteHgruppe, nGRUPPE.GRPprojektnr, nGRUPPE.GRPgruppe) Then Return False
        ' Members follow only when the main group really changed. For example, old "A" and new "B"
        ' turn every GRUPPE_MBR row with main group "A" and the same project and group code into
        ' "B". The group row is already written even if this second update returns False.
        If nAlteHgruppe <> nGRUPPE.GRPhgruppe Then
            Return Ausführen(gCnn, "UPDATE GRUPPE_MBR SET GRMhgruppe = ? WHERE GRMhgruppe = ? AND GRMprojektnr = ? AND GRMgruppe = ?", "GRUPPE_MBR",
                             nGRUPPE.GRPhgruppe, nAlteHgruppe, nGRUPPE.GRPprojektnr, nGRUPPE.GRPgruppe)
        End If
        ' The main group is unchanged, so the member keys still match and nothing needs to move.
        Return True
    End Function

    Public Shared Function GetF_GRPbezeichnung(ByVal nGruppe As String) As String
        ' MIN yields a single name even when the same group code exists under several main groups
        ' or projects. A Nothing argument is searched as "".
        Dim o As Object = AdWert(gCnn, "SELECT MIN(GRPbezeichnung) FROM GRUPPE WHERE GRPgruppe = ?", "GRUPPE", If(nGruppe, ""))
        If o Is Nothing Then Return ""
        Return CStr(o)
    End Function
End Class

Public Class GRUPPEListe
    Private mListe As New List(Of GRUPPE)

    ''' <summary>
    ''' nLimit is placed between SELECT and *, for example "TOP 50". nWhere follows the table name
    ''' and may also carry ORDER BY. Both are pasted into the SQL as text, not passed as parameters,
    ''' so they must be valid SQL fragments.
    ''' </summary>
    Public Sub Load_GRUPPE_Liste(ByVal nLimit As String, ByVal nWhere As String)
        mListe = Lesen(Of GRUPPE)(gCnn, "SELECT " & nLimit & " * FROM GRUPPE " & nWhere, "GRUPPE")
    End Sub

    Public ReadOnly Property Count_GRUPPE As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_GRUPPE(ByVal i As Long) As GRUPPE
        ' The index is 1-based: 1 gives the first group and Count_GRUPPE gives the last. Passing 0
        ' or anything above the count throws an out-of-range exception.
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Mitglied einer Gruppe (Tabelle GRUPPE_MBR); die Liste liest die Adressfelder (_AD...), die
''' Firma (_ADsubeF), die Gruppe (_GRP...), den Projektcode und die mittlere
''' Lieferantenbewertung (_Lib) dazu.
''' </summary>
Public Class GRUPPE_MBR
    Public Property GRMhgruppe As String = ""
    Public Property GRMprojektnr As Long
    Public Property GRMgruppe As String = ""
    Public Property GRMadnr As Long
    Public Property GRMzusendekez As String = ""
    Public Property GRMnomail As Integer
    Public Property GRMloek As String = ""
    Public Property GRMeruser As String = ""
    Public Property GRMerda As Date
    Public Property GRMaeuser As String = ""
    Public Property GRMaeda As Date

    ''' <summary>
    ''' The fields starting with an underscore are not columns of GRUPPE_MBR. Only the aliases in
    ''' Load_GRUPPE_MBR_Liste fill them, so after Read_GRUPPE_MBR they keep their defaults.
    ''' </summary>
    Public Property _ADsube As String = ""
    Public Property _ADadtype As String = ""
    Public Property _ADanrede As String = ""
    Public Property _ADtitel As String = ""
    Public Property _ADznf1 As String = ""
    Public Property _ADvnf2 As String = ""
    Public Property _ADstrasse As String = ""
    Public Property _ADland As String = ""
    Public Property _ADplz As String = ""
    Public Property _ADort As String = ""
    Public Property _ADtelp As String = ""
    Public Property _ADtelf As String = ""
    Public Property _ADmobil1 As String = ""
    Public Property _ADmobil2 As String = ""
    Public Property _ADemail As String = ""
    Public Property _ADnomail As Integer
    Public Property _ADfadnr As Long
    Public Property _ADfunktion As String = ""
    Public Property _ADzustaendig As String = ""
    Public Property _ADbemerkung As String = ""
    ''' <summary>
    ''' This is ADsube of the address that the member's ADfadnr points to, not of the member itself.
    ''' </summary>
    Public Property _ADsubeF As String = ""
    Public Property _GRPbezeichnung As String = ""
    Public Property _GRPauto As String = ""
    Public Property _PJkurzzeichen As String = ""
    ''' <summary>
    ''' This is the average of ALBgesamt over all AD_LB rows of the member's address.
    ''' </summary>
    Public Property _Lib As Decimal

    Public Function Read_GRUPPE_MBR(ByVal nHgruppe As String, ByVal nProjektnr As Long, ByVal nGruppe As String, ByVal nAdnr As Long) As GRUPPE_MBR
        ' All four key parts are needed, because the same address can belong to several groups and
        ' projects.
        Return LesenEins(Of GRUPPE_MBR)(gCnn, "SELECT * FROM GRUPPE_MBR WHERE GRMhgruppe = ? AND GRMprojektnr = ? AND GRMgruppe = ? AND GRMadnr = ?",
                                        "GRUPPE_MBR", nHgruppe, nProjektnr, nGruppe, nAdnr)
    End Function

    ''' <summary>
    ''' Nimmt die Adresse in die Gruppe auf; ist sie schon Mitglied, kommt eine Meldung.
    ''' </summary>
    Public Function Insert_GRUPPE_MBR(ByVal nGRUPPE_MBR As GRUPPE_MBR) As Boolean
        ' The duplicate check runs first so the same address is never added twice under one key. A
        ' duplicate shows a message and returns False, and no row is written.
        If Vorhanden(nGRUPPE_MBR) Then
            MessageBox.Show("Adresse " & nGRUPPE_MBR.GRMadnr & " ist bereits Mitglied der Gruppe " & nGRUPPE_MBR.GRMgruppe, "Gruppe", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        nGRUPPE_MBR.GRMeruser = gWinUser
        nGRUPPE_MBR.GRMerda = Now
        Return AdNeu(gCnn, "GRUPPE_MBR", nGRUPPE_MBR)
    End Function

    ''' <summary>
    ''' Wie Insert_GRUPPE_MBR, aber ohne Meldung; eine bestehende Mitgliedschaft bleibt.
    ''' </summary>
    Public Function Insert_GRUPPE_MBR_quiet(ByVal nGRUPPE_MBR As GRUPPE_MBR) As Boolean
        ' An existing membership also returns False here, so the caller cannot tell it apart from
        ' a failed insert.
        If Vorhanden(nGRUPPE_MBR) Then Return False
        nGRUPPE_MBR.GRMeruser = gWinUser
        nGRUPPE_MBR.GRMerda = Now
        Return AdNeu(gCnn, "GRUPPE_MBR", nGRUPPE_MBR)
    End Function

    Private Function Vorhanden(ByVal n As GRUPPE_MBR) As Boolean
        ' Nothing key texts are searched as "", which matches the property defaults.
        Return Read_GRUPPE_MBR(If(n.GRMhgruppe, ""), n.GRMprojektnr, If(n.GRMgruppe, ""), n.GRMadnr) IsNot Nothing
    End Function

    Public Function Update_GRUPPE_MBR(ByVal nGRUPPE_MBR As GRUPPE_MBR) As Boolean
        nGRUPPE_MBR.GRMaeuser = gWinUser
        nGRUPPE_MBR.GRMaeda = Now
        ' The four column names given identify the row to write, so this method cannot change a
        ' member's key. Moving members to another main group is done in Update_GRUPPE.
        Return AdSchreiben(gCnn, "GRUPPE_MBR", nGRUPPE_MBR, {"GRMhgruppe", "GRMprojektnr", "GRMgruppe", "GRMadnr"})
    End Function

    Public Function Delete_GRUPPE_MBR(ByVal nGRUPPE_MBR As GRUPPE_MBR) As Boolean
        ' Only the one membership with this full key is deleted; the same address stays in its
        ' other groups.
        Return Ausführen(gCnn, "DELETE FROM GRUPPE_MBR WHERE GRMhgruppe = ? AND GRMprojektnr = ? AND GRMgruppe = ? AND GRMadnr = ?", "GRUPPE_MBR",
                         nGRUPPE_MBR.GRMhgruppe, nGRUPPE_MBR.GRMprojektnr, nGRUPPE_MBR.GRMgruppe, nGRUPPE_MBR.GRMadnr)
    End Function
End Class

Public Class GRUPPE_MBRListe
    Private mListe As New List(Of GRUPPE_MBR)

    ''' <summary>
    ''' Mitglieder zum WHERE-Text mit Adress- und Gruppenfeldern; das dritte Argument ist "YES"/
    ''' "NO" (die Felder werden immer gelesen) oder die Verbindung eines Threads.
    ''' </summary>
    Public Sub Load_GRUPPE_MBR_Liste(ByVal nLimit As String, ByVal nWhere As String, Optional ByVal nZusatz As Object = "YES")
        ' LEFT JOINs keep members whose address or group row is missing, and the joined fields
        ' then come back empty. Because nWhere follows both joins, its column names should be
        ' qualified, for example "WHERE GRUPPE_MBR.GRMprojektnr = 5", since names like GRMadnr or
        ' GRPgruppe also appear in the joined tables.
        Dim sql As String = "SELECT " & nLimit & " GRUPPE_MBR.*" &
            ", AD.ADsube AS _ADsube, AD.ADadtype AS _ADadtype, AD.ADanrede AS _ADanrede, AD.ADtitel AS _ADtitel" &
            ", AD.ADznf1 AS _ADznf1, AD.ADvnf2 AS _ADvnf2, AD.ADstrasse AS _ADstrasse, AD.ADland AS _ADland" &
            ", AD.ADplz AS _ADplz, AD.ADort AS _ADort, AD.ADtelp AS _ADtelp, AD.ADtelf AS _ADtelf" &
            ", AD.ADmobil1 AS _ADmobil1, AD.ADmobil2 AS _ADmobil2, AD.ADemail AS _ADemail, AD.ADnomail AS _ADnomail" &
            ", AD.ADfadnr AS _ADfadnr, AD.ADfunktion AS _ADfunktion, AD.ADzustaendig AS _ADzustaendig, AD.ADbemerkung AS _ADbemerkung" &
            ", (SELECT F.ADsube FROM ADRESSE F WHERE F.ADadnr = AD.ADfadnr) AS _ADsubeF" &
            ", GRUPPE.GRPbezeichnung AS _GRPbezeichnung, GRUPPE.GRPauto AS _GRPauto" &
            ", (SELECT P.PJkurzzeichen FROM PROJEKT P WHERE P.PJprojektnr = GRUPPE_MBR.GRMprojektnr) AS _PJkurzzeichen" &
            ", (SELECT AVG(L.ALBgesamt) FROM AD_LB L WHERE L.ALBadnr = GRUPPE_MBR.GRMadnr) AS _Lib" &
            " FROM (GRUPPE_MBR LEFT JOIN ADRESSE AD ON AD.ADadnr = GRUPPE_MBR.GRMadnr)" &
            " LEFT JOIN GRUPPE ON GRUPPE.GRPhgruppe = GRUPPE_MBR.GRMhgruppe AND GRUPPE.GRPprojektnr = GRUPPE_MBR.GRMprojektnr AND GRUPPE.GRPgruppe = GRUPPE_MBR.GRMgruppe " & nWhere
        ' Verbindung decides from nZusatz which connection runs the query and falls back to gCnn.
        ' The joined fields are part of the SQL whatever the flag says.
        mListe = Lesen(Of GRUPPE_MBR)(Verbindung(nZusatz, gCnn), sql, "GRUPPE_MBR")
    End Sub

    Public ReadOnly Property Count_GRUPPE_MBR As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_GRUPPE_MBR(ByVal i As Long) As GRUPPE_MBR
        ' The index is 1-based, just as in GRUPPEListe.Get_GRUPPE.
        Return mListe(i - 1)
    End Function
End Class
