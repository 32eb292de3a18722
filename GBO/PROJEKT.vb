Imports VELLENIA.syKonstanten

''' <summary>
''' Projekt (Tabelle PROJEKT): Stammdaten, Termine (PJ… Plan, PQ… Prognose), Bankverbindungen,
''' Flächen und Kennzahlen eines Bauprojekts.
''' </summary>
Public Class PROJEKT
    ''' <summary>
    ''' String properties start as "" and numbers and dates at their type defaults, so the empty
    ''' PROJEKT that Lesen_PJ returns for an unknown project gives the GetF_ readers "" or 0 instead
    ''' of Nothing.
    ''' </summary>
    Public Property PJabstellplaetze As Decimal
    Public Property PJadbauherr As Long
    Public Property PJadbauleiter As Long
    Public Property PJadenergie As Long
    Public Property PJadfinbank As Long
    Public Property PJadgas As Long
    Public Property PJadhausverwaltung As Long
    Public Property PJadtreuhaender As Long
    Public Property PJadversicherung As Long
    ''' <summary>
    ''' Change stamp: Update_PROJEKT and Update_PROJEKT_status set it to Now and gWinUser; the
    ''' single-column updates for lagen, stamm and vorkalk leave it unchanged.
    ''' </summary>
    Public Property PJaeda As Date
    Public Property PJaedatBAS As Date
    Public Property PJaeuser As String = ""
    Public Property PJaeuserBAS As String = ""
    Public Property PJanteil As Decimal
    Public Property PJbank As String = ""
    Public Property PJbankbic As String = ""
    Public Property PJbankbicMV As String = ""
    Public Property PJbankbicTH As String = ""
    Public Property PJbankblz As String = ""
    Public Property PJbankblzMV As String = ""
    Public Property PJbankblzTH As String = ""
    Public Property PJbankiban As String = ""
    Public Property PJbankibanMV As String = ""
    Public Property PJbankibanTH As String = ""
    Public Property PJbankkonto As String = ""
    Public Property PJbankkontoMV As String = ""
    Public Property PJbankkontoTH As String = ""
    Public Property PJbankMV As String = ""
    Public Property PJbankTH As String = ""
    Public Property PJbankWortlaut As String = ""
    Public Property PJbankWortlautMV As String = ""
    Public Property PJbankWortlautTH As String = ""
    Public Property PJbasvst As String = ""
    Public Property PJbaubeginn As Date
    Public Property PJbaubeginnVS As Boolean
    Public Property PJbaumassezahl As Decimal
    Public Property PJbaunutzungsziffer As Decimal
    Public Property PJbauzeit As Decimal
    Public Property PJbebauteflaeche As Decimal
    Public Property PJbefestflaeche As Decimal
    Public Property PJbeginndat As Date
    Public Property PJbemerkung As String = ""
    Public Property PJbereich As String = ""
    Public Property PJbezug As Date
    Public Property PJbezugVS As Boolean
    Public Property PJbrugeschfl As Decimal
    Public Property PJbrugeschflUG As Decimal
    Public Property PJdach As Date
    Public Property PJdachVS As Boolean
    Public Property PJdateinr As Date
    Public Property PJdatverk As Date
    Public Property PJdb1vj As Decimal
    Public Property PJdirCloud As String = ""
    Public Property PJdirCQR As String = ""
    Public Property PJdokRE0 As String = ""
    Public Property PJdokRE1 As String = ""
    Public Property PJdokRE2 As String = ""
    Public Property PJdokRE3 As String = ""
    Public Property PJdokRE4 As String = ""
    Public Property PJdokRE5 As String = ""
    Public Property PJdokRE6 As String = ""
    Public Property PJdokRE7 As String = ""
    Public Property PJdokRE8 As String = ""
    Public Property PJeigen As Decimal
    Public Property PJeinheiten As Decimal
    Public Property PJeinheitenM2 As Decimal
    Public Property PJeinlagezahl As String = ""
    Public Property PJekap As Decimal
    Public Property PJekapD As Date
    Public Property PJendedat As Date
    ''' <summary>
    ''' Creation stamp: together with PJeruser it is set only by Insert_PROJEKT. Update_PROJEKT
    ''' removes both columns from its column list, so later saves keep the original values.
    ''' </summary>
    Public Property PJerda As Date
    Public Property PJerloesRE As Decimal
    Public Property PJeruser As String = ""
    Public Property PJfenster As Date
    Public Property PJfensterVS As Boolean
    Public Property PJfertigdat As Date
    Public Property PJfertigdatVS As Boolean
    Public Property PJfertigplan As Date
    Public Property PJfinanzierung As String = ""
    Public Property PJfinbau As Decimal
    Public Property PJfinbauvk As Decimal
    Public Property PJfingst As Decimal
    Public Property PJflallgemeinbereiche As Decimal
    Public Property PJfliesen As Date
    Public Property PJfliesenVS As Boolean
    Public Property PJfllagerkeller As Decimal
    Public Property PJfltiefgarage As Decimal
    Public Property PJfoto As Decimal
    Public Property PJgarantie As Date
    Public Property PJgewerbe As Decimal
    Public Property PJgewerbeM2 As Decimal
    Public Property PJgrundbuchsanteile As Decimal
    Public Property PJgrundflaeche As Decimal
    Public Property PJgrundflaechenetto As Decimal
    Public Property PJgrundkosten As Decimal
    Public Property PJgstnummer As String = ""
    Public Property PJhabenzins As Decimal
    Public Property PJhwbklasse As String = ""
    Public Property PJhwbwert As Decimal
    Public Property PJinstall As Date
    Public Property PJinstallVS As Boolean
    Public Property PJkggemeinde As String = ""
    Public Property PJkostenRE As Decimal
    Public Property PJkostenREvvk As Decimal
    Public Property PJkubatur As Decimal
    Public Property PJkurzzeichen As String = ""
    Public Property PJkvkreg As Decimal
    Public Property PJlage As String = ""
    ''' <summary>
    ''' Update_PROJEKT_lagen writes this column on its own, without the change stamp.
    ''' </summary>
    Public Property PJlagen As String = ""
    Public Property PJland As String = ""
    Public Property PJland2 As String = ""
    Public Property PJland3 As String = ""
    Public Property PJlaufzeitHb As Date
    Public Property PJlaufzeitHbMon As Long
    Public Property PJletztrenr As Long
    Public Property PJliquid As Date
    Public Property PJloek As String = ""
    Public Property PJlogo As String = ""
    Public Property PJlq As Decimal
    Public Property PJlqbbf As Boolean
    Public Property PJlqman As Boolean
    Public Property PJmailQR As String = ""
    Public Property PJmailref As String = ""
    Public Property PJmandant As String = ""
    Public Property PJmwstproz As Decimal
    Public Property PJnabzvst As Decimal
    Public Property PJname As String = ""
    Public Property PJnetflbuero As Decimal
    Public Property PJnetflgesamt As Decimal
    Public Property PJnetflgeschaeft As Decimal
    Public Property PJnetflwohnen As Decimal
    Public Property PJnutzwerte As Decimal
    Public Property PJoblg As Decimal
    Public Property PJoblgD As Date
    Public Property PJort As String = ""
    Public Property PJparkplaetze As Decimal
    Public Property PJplz As String = ""
    Public Property PJprojektart As String = ""
    ''' <summary>
    ''' Key for every read and update in this class. Changing it on a loaded object before an
    ''' Update_ call makes the update match a different row, or no row at all.
    ''' </summary>
    Public Property PJprojektnr As Long
    ''' <summary>
    ''' 0 here, and in PJprojektnrMng, means "use this project itself"; GetF_PJprojektnrDok and
    ''' GetF_PJprojektnrMng apply that fallback.
    ''' </summary>
    Public Property PJprojektnrDok As Long
    Public Property PJprojektnrMng As Long
    ''' <summary>
    ''' Update_PROJEKT_status writes this column together with PJaeuser and PJaeda.
    ''' </summary>
    Public Property PJprojektstatus As String = ""
    Public Property PJprsperre As String = ""
    Public Property PJpwaemail As String = ""
    Public Property PJrekreis As String = ""
    Public Property PJrohbau As Date
    Public Property PJrohbauVS As Boolean
    Public Property PJrohliste As String = ""
    Public Property PJsachb As String = ""
    Public Property PJsollzins As Decimal
    ''' <summary>
    ''' Update_PROJEKT_stamm writes this column alone.
    ''' </summary>
    Public Property PJstamm As Long
    Public Property PJsteuertyp As String = ""
    Public Property PJstrasse As String = ""
    Public Property PJteambl As String = ""
    Public Property PJteamlk As String = ""
    Public Property PJteamlp As String = ""
    Public Property PJteamvk As String = ""
    Public Property PJtiefgarage As Decimal
    Public Property PJuegabe As Date
    Public Property PJuegabe2 As Date
    Public Property PJuegabe3 As Date
    Public Property PJuegabe4 As Date
    Public Property PJuegabe5 As Date
    Public Property PJuegabeP As Decimal
    Public Property PJuegabeP2 As Decimal
    Public Property PJuegabeP3 As Decimal
    Public Property PJuegabeP4 As Decimal
    Public Property PJuegabeP5 As Decimal
    Public Property PJuserfibu As String = ""
    Public Property PJuserfibu2 As String = ""
    Public Property PJuserMNG As String = ""
    Public Property PJuserPF1 As String = ""
    Public Property PJuserPF2 As String = ""
    Public Property PJuserZF As String = ""
    Public Property PJuserZF2 As String = ""
    Public Property PJustproz As Decimal
    Public Property PJvbkAN As String = ""
    Public Property PJvbkbmd As String = ""
    Public Property PJvbkEN As String = ""
    Public Property PJvbkSF As String = ""
    Public Property PJvertrag As Date
    Public Property PJvksperre As String = ""
    ''' <summary>
    ''' Update_PROJEKT_vorkalk writes this column alone.
    ''' </summary>
    Public Property PJvorkalk As Long
    Public Property PJvvdokument1 As String = ""
    Public Property PJvvdokument2 As String = ""
    Public Property PJwandfaktor As Decimal
    Public Property PJwbf As Decimal
    Public Property PJwbffix As Decimal
    Public Property PJwbfmax As Decimal
    Public Property PJwcd As String = ""
    Public Property PJweb As Boolean
    Public Property PJwvdokument As String = ""
    Public Property PJwvdokument2 As String = ""
    Public Property PJzahlplan As String = ""
    Public Property PJzfdokument As String = ""
    Public Property PJzins As Decimal
    Public Property PQbaubeginn As Date
    Public Property PQbaubeginnP As Decimal
    Public Property PQbezug As Date
    Public Property PQbezugP As Decimal
    Public Property PQdach As Date
    Public Property PQdachP As Decimal
    Public Property PQfenster As Date
    Public Property PQfensterP As Decimal
    Public Property PQfertigdat As Date
    Public Property PQfertigdatP As Decimal
    Public Property PQfliesen As Date
    Public Property PQfliesenP As Decimal
    Public Property PQinstall As Date
    Public Property PQinstallP As Decimal
    Public Property PQrohbau As Date
    Public Property PQrohbauP As Decimal

    ''' <summary>
    ''' Verbindung picks between nCnn and gCnn, so a caller working on another connection passes it
    ''' here. When no row matches, the result is Nothing; Lesen_PJ relies on that to switch to an
    ''' empty PROJEKT.
    ''' </summary>
    Public Function Read_PROJEKT(ByVal nProjektnr As Long, Optional ByVal nCnn As Object = Nothing) As PROJEKT
        Return LesenEins(Of PROJEKT)(Verbindung(nCnn, gCnn), "SELECT * FROM PROJEKT WHERE PJprojektnr = ?", "PROJEKT", nProjektnr)
    End Function

    ''' <summary>
    ''' The creation stamp is written onto the caller's own object before Einfügen, so the caller
    ''' sees PJeruser and PJerda filled afterwards. The Boolean is Einfügen's result.
    ''' </summary>
    Public Function Insert_PROJEKT(ByVal nPROJEKT As PROJEKT) As Boolean
        nPROJEKT.PJeruser = gWinUser
        nPROJEKT.PJerda = Now
        Return Einfügen(gCnn, "PROJEKT", nPROJEKT)
    End Function

    ''' <summary>
    ''' The change stamp is set on the passed object first, so it is part of the values written
    ''' below.
    ''' </summary>
    Public Function Update_PROJEKT(ByVal nPROJEKT As PROJEKT) As Boolean
        nPROJEKT.PJaeuser = gWinUser
        nPROJEKT.PJaeda = Now
        ' Spalten lists the table's columns, and the filter drops PJeruser and PJerda in any
        ' letter case. Every other column is then written for the row whose PJprojektnr matches.
        Return Ändern(gCnn, "PROJEKT", nPROJEKT, {"PJprojektnr"},
                      Spalten(gCnn, "PROJEKT").Where(Function(s) Not {"PJeruser", "PJerda"}.Contains(s, StringComparer.OrdinalIgnoreCase)).ToArray)
    End Function

    ''' <summary>
    ''' Nur die Lagen (Geschossliste) des Projekts.
    ''' </summary>
    Public Function Update_PROJEKT_lagen(ByVal nPROJEKT As PROJEKT) As Boolean
        ' Only PJlagen is written, keyed by PJprojektnr; the change stamp is not touched.
        Return Ändern(gCnn, "PROJEKT", nPROJEKT, {"PJprojektnr"}, {"PJlagen"})
    End Function

    ''' <summary>
    ''' Nur die Ablage-ID des Projektstammblatts.
    ''' </summary>
    Public Function Update_PROJEKT_stamm(ByVal nPROJEKT As PROJEKT) As Boolean
        ' Only PJstamm is written, keyed by PJprojektnr; the change stamp is not touched.
        Return Ändern(gCnn, "PROJEKT", nPROJEKT, {"PJprojektnr"}, {"PJstamm"})
    End Function

    ''' <summary>
    ''' Unlike the other single-field updates, a status change also records who changed it and when.
    ''' </summary>
    Public Function Update_PROJEKT_status(ByVal nPROJEKT As PROJEKT) As Boolean
        nPROJEKT.PJaeuser = gWinUser
        nPROJEKT.PJaeda = Now
        Return Ändern(gCnn, "PROJEKT", nPROJEKT, {"PJprojektnr"}, {"PJprojektstatus", "PJaeuser", "PJaeda"})
    End Function

    ''' <summary>
    ''' Nur die Ablage-ID der Vorkalkulation (0 = keine).
    ''' </summary>
    Public Function Update_PROJEKT_vorkalk(ByVal nPROJEKT As PROJEKT) As Boolean
        ' Only PJvorkalk is written, keyed by PJprojektnr; the change stamp is not touched.
        Return Ändern(gCnn, "PROJEKT", nPROJEKT, {"PJprojektnr"}, {"PJvorkalk"})
    End Function

    ' --- Einzelne Felder zu einer Projektnummer (leer oder 0, wenn es das Projekt nicht gibt)
    Private Shared Function Lesen_PJ(ByVal nProjektnr As Object) As PROJEKT
        ' Nothing or DBNull, for example from an empty data field, gives an empty PROJEKT without
        ' querying the database.
        If IsNothing(nProjektnr) OrElse IsDBNull(nProjektnr) Then Return New PROJEKT
        ' Val reads the leading numeric part of any value and CLng rounds it. "4711" gives 4711,
        ' and "abc" gives 0. A number with no matching row comes back as Nothing and is replaced
        ' by an empty PROJEKT below.
        Dim p As PROJEKT = New PROJEKT().Read_PROJEKT(CLng(Val(nProjektnr)))
        If p Is Nothing Then Return New PROJEKT
        Return p
    End Function

    ''' <summary>
    ''' Each GetF_ call runs a full single-row read. For an unknown project it returns "" via the
    ''' empty PROJEKT.
    ''' </summary>
    Public Shared Function GetF_PJname(ByVal nProjektnr As Object) As String
        Return Lesen_PJ(nProjektnr).PJname
    End Function

    Public Shared Function GetF_PJkurzzeichen(ByVal nProjektnr As Object) As String
        Return Lesen_PJ(nProjektnr).PJkurzzeichen
    End Function

    Public Shared Function GetF_PJprojektart(ByVal nProjektnr As Object) As String
        Return Lesen_PJ(nProjektnr).PJprojektart
    End Function

    ''' <summary>
    ''' Das Projekt, unter dem die Dokumente abgelegt werden: PJprojektnrDok, sonst das Projekt selbst.
    ''' </summary>
    Public Shared Function GetF_PJprojektnrDok(ByVal nProjektnr As Object) As Long
        ' Example: project 12 with PJprojektnrDok 5 returns 5. With PJprojektnrDok 0 it returns
        ' 12. An unknown project also returns its own number, because the empty PROJEKT carries 0.
        Dim p As PROJEKT = Lesen_PJ(nProjektnr)
        If p.PJprojektnrDok <> 0 Then Return p.PJprojektnrDok
        Return CLng(Val(nProjektnr))
    End Function

    ''' <summary>
    ''' Das Projekt, unter dem die Mängel geführt werden: PJprojektnrMng, sonst das Projekt selbst.
    ''' </summary>
    Public Shared Function GetF_PJprojektnrMng(ByVal nProjektnr As Object) As Long
        ' Same fallback as the document project: a nonzero PJprojektnrMng wins, otherwise the
        ' given number is returned, as parsed by Val.
        Dim p As PROJEKT = Lesen_PJ(nProjektnr)
        If p.PJprojektnrMng <> 0 Then Return p.PJprojektnrMng
        Return CLng(Val(nProjektnr))
    End Function
End Class

Public Class PROJEKTListe
    Private mListe As New List(Of PROJEKT)

    ''' <summary>
    ''' Lädt die Projekte zur WHERE/ORDER-Angabe des Aufrufers. nAlle = False lässt bei
    ''' Projektsicherheit "1"/"2" nur die Projekte, für die der angemeldete Benutzer in PROJEKT_USR
    ''' berechtigt ist (Benutzer mit Systemrecht "2" sehen alle). nSortiert: der Aufrufer bringt
    ''' sein ORDER BY mit, sonst wird nach Projektnummer sortiert.
    ''' </summary>
    Public Sub Load_PROJEKT_Liste(ByVal nLimit As String, ByVal nWhere As String, Optional ByVal nAlle As Boolean = True, Optional ByVal nSortiert As Boolean = False)
        ' nLimit goes between SELECT and *, so "TOP 50" gives "SELECT TOP 50 * FROM PROJEKT ...".
        ' nWhere is appended as is, so it must start with WHERE or ORDER BY itself.
        Dim sql As String = "SELECT " & nLimit & " * FROM PROJEKT " & nWhere
        ' The default order is added only when nSortiert is False and nWhere has no ORDER BY, in
        ' any letter case. "WHERE PJland = 'A'" gets " ORDER BY PJprojektnr", while "ORDER BY
        ' PJname" stays unchanged.
        If Not nSortiert AndAlso nWhere.IndexOf("ORDER BY", StringComparison.OrdinalIgnoreCase) < 0 Then sql &= " ORDER BY PJprojektnr"
        mListe = Lesen(Of PROJEKT)(gCnn, sql, "PROJEKT")
        ' Permission filtering runs in memory after the query, so nLimit counts before filtering.
        ' With "TOP 50", fewer than 50 projects may remain. With nAlle True, or any other
        ' gProjektSicherheit value, the list is returned unfiltered.
        If Not nAlle AndAlso (gProjektSicherheit = "1" OrElse gProjektSicherheit = "2") Then
            Dim b As BENUTZER = New BENUTZER().Read_BENUTZER(gWinUser)
            ' A user without a BENUTZER record is filtered like a user whose system right is not
            ' "2".
            If b Is Nothing OrElse b.USRbersystem <> "2" Then
                ' Only PROJEKT_USR rows for the user whose right is not '*' grant a project. The
                ' explicit IS NULL is needed because "<> '*'" alone is not true for NULL in SQL,
                ' which would drop those rows.
                Dim erlaubt As New HashSet(Of Long)(Lesen(Of PROJEKT_USR)(gCnn, "SELECT PJUprojektnr FROM PROJEKT_USR WHERE PJUbenutzer = ? AND (PJUberechtigung <> '*' OR PJUberechtigung IS NULL)", "PROJEKT_USR", gWinUser).Select(Function(u) u.PJUprojektnr))
                ' Where keeps the SQL order, so the sorting above still holds after filtering.
                mListe = mListe.Where(Function(p) erlaubt.Contains(p.PJprojektnr)).ToList
            End If
        End If
    End Sub

    Public ReadOnly Property Count_PROJEKT As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_PROJEKT(ByVal i As Long) As PROJEKT
        Return Eintrag(mListe, i)
    End Function
End Class
