Imports OleDb
Imports VELLENIA.syKonstanten

''' <summary>
''' Adresse (Tabelle ADRESSE): Personen und Firmen; ADfadnr verweist auf die Firma einer
''' Kontaktperson. Die Felder _AD... sind die der Firma, _Mail2/_Mail3 die weiteren E-Mails aus
''' AD_CI (Art 003/004).
''' </summary>
Public Class ADRESSE
    ''' <summary>
    ''' Key of Update_ADRESSE, and the ACIadnr under which Rufnummern_speichern files the phone
    ''' numbers.
    ''' </summary>
    Public Property ADadnr As Long
    Private mADadtype As String = ""
    Public Property ADadtype As String
        Get
            Return mADadtype
        End Get
        Set(ByVal value As String)
            mADadtype = value
        End Set
    End Property
    Public Property ADzuskennz As String = ""
    Private mADsube As String = ""
    Public Property ADsube As String
        Get
            Return mADsube
        End Get
        Set(ByVal value As String)
            mADsube = value
        End Set
    End Property
    Public Property ADanrede As String = ""
    Public Property ADtitel As String = ""
    Public Property ADtitelB As String = ""
    Public Property ADznf1 As String = ""
    Public Property ADvnf2 As String = ""
    Public Property ADledname As String = ""
    Public Property ADbriefa As String = ""
    Public Property ADsprache As String = ""
    Private mADstrasse As String = ""
    Public Property ADstrasse As String
        Get
            Return mADstrasse
        End Get
        Set(ByVal value As String)
            mADstrasse = value
        End Set
    End Property
    Public Property ADstrobjekt As String = ""
    Private mADland As String = ""
    Public Property ADland As String
        Get
            Return mADland
        End Get
        Set(ByVal value As String)
            mADland = value
        End Set
    End Property
    Private mADplz As String = ""
    Public Property ADplz As String
        Get
            Return mADplz
        End Get
        Set(ByVal value As String)
            mADplz = value
        End Set
    End Property
    Private mADort As String = ""
    Public Property ADort As String
        Get
            Return mADort
        End Get
        Set(ByVal value As String)
            mADort = value
        End Set
    End Property
    Public Property ADtelp As String = ""
    Public Property ADtelf As String = ""
    Public Property ADfaxp As String = ""
    Public Property ADfaxf As String = ""
    Public Property ADmobil1 As String = ""
    Private mADmobil2 As String = ""
    Public Property ADmobil2 As String
        Get
            Return mADmobil2
        End Get
        Set(ByVal value As String)
            mADmobil2 = value
        End Set
    End Property
    Public Property ADsipnr As String = ""
    Public Property ADemail As String = ""
    Public Property ADinternet As String = ""
    Public Property ADnomail As Integer
    ''' <summary>
    ''' Number of the firm address of a contact person; the Felder subqueries look up the firm
    ''' fields through it.
    ''' </summary>
    Public Property ADfadnr As Long
    Public Property ADfunktion As String = ""
    Public Property ADberuf As String = ""
    Public Property ADgebdatum As Date
    Public Property ADgebort As String = ""
    Public Property ADfamstand As String = ""
    Public Property ADstaatsb As String = ""
    Public Property ADsvnr As String = ""
    Public Property ADuid As String = ""
    Public Property ADfinummer As String = ""
    Public Property ADdgnr As String = ""
    Public Property ADbank As String = ""
    Public Property ADbankblz As String = ""
    Public Property ADbankkonto As String = ""
    Public Property ADbankbic As String = ""
    Public Property ADbankiban As String = ""
    Public Property ADkonto As String = ""
    Public Property ADkontoDeb As String = ""
    Public Property ADrevCharge As String = ""
    Public Property ADdsgvo As String = ""
    Public Property ADquelle As String = ""
    Public Property ADzustaendig As String = ""
    Public Property ADbemerkung As String = ""
    Public Property ADfoto As Long
    Public Property ADdoklink As String = ""
    Public Property ADxid As String = ""
    Public Property ADxname As String = ""
    ''' <summary>
    ''' "*" marks a deleted address. The deleted-filters in this file test only for "*", so NULL and
    ''' every other value count as not deleted.
    ''' </summary>
    Public Property ADloek As String = ""
    ''' <summary>
    ''' ADeruser/ADerda are stamped by Insert_ADRESSE and ADaeuser/ADaeda by Update_ADRESSE, each
    ''' with gWinUser and Now.
    ''' </summary>
    Public Property ADeruser As String = ""
    Public Property ADerda As Date
    Public Property ADaeuser As String = ""
    Public Property ADaeda As Date

    ' Felder der Firma (ADfadnr)
    Public Property _ADsube As String = ""
    Public Property _ADadtype As String = ""
    Public Property _ADstrasse As String = ""
    Public Property _ADland As String = ""
    Public Property _ADplz As String = ""
    Public Property _ADort As String = ""
    Public Property _ADmobil2 As String = ""
    ' weitere E-Mails (AD_CI), Dokumente (DOK_AD), Gruppen (GRUPPE_MBR), letzte Kontakte
    Public Property _Mail2 As String = ""
    Public Property _Mail3 As String = ""
    Public Property _Docs As Long
    ''' <summary>
    ''' Only Load_ADRESSE_Liste fills this, through Gruppen_lesen; the other loads leave it "".
    ''' </summary>
    Public Property _Gruppen As String = ""
    ''' <summary>
    ''' _GFVaeda is read only by the loads that add the GFALL_VTL subquery, and _TSTaeda only by
    ''' Load_ADRESSE_Liste_DSGVO. Elsewhere both keep the Date default.
    ''' </summary>
    Public Property _GFVaeda As Date
    Public Property _TSTaeda As Date
    ' nur im Programm gesetzt (Verteiler aus Verkaufsstatus, eMailversand_Verteiler)
    Public Property _Projektnr As Long
    Public Property _Einheitennr As String = ""
    Public Property _Erstkontakt As Date
    Public Property _Kaeufer As Integer
    Public Property _Kvertrag As Long
    Public Property _KVKadnr3 As Long
    Public Property _Kopieeintrag As Integer
    Public Property _KopieErzeugen As Boolean

    ''' <summary>
    ''' Die Spalten einer Adressabfrage: ADRESSE.* und die Felder der Firma und der Zusatz-Mails.
    ''' </summary>
    Friend Const Felder As String = "ADRESSE.*" &
        ", (SELECT F.ADsube FROM ADRESSE F WHERE F.ADadnr = ADRESSE.ADfadnr) AS _ADsube" &
        ", (SELECT F.ADadtype FROM ADRESSE F WHERE F.ADadnr = ADRESSE.ADfadnr) AS _ADadtype" &
        ", (SELECT F.ADstrasse FROM ADRESSE F WHERE F.ADadnr = ADRESSE.ADfadnr) AS _ADstrasse" &
        ", (SELECT F.ADland FROM ADRESSE F WHERE F.ADadnr = ADRESSE.ADfadnr) AS _ADland" &
        ", (SELECT F.ADplz FROM ADRESSE F WHERE F.ADadnr = ADRESSE.ADfadnr) AS _ADplz" &
        ", (SELECT F.ADort FROM ADRESSE F WHERE F.ADadnr = ADRESSE.ADfadnr) AS _ADort" &
        ", (SELECT F.ADmobil2 FROM ADRESSE F WHERE F.ADadnr = ADRESSE.ADfadnr) AS _ADmobil2" &
        ", (SELECT MAX(C.ACIkontakt) FROM AD_CI C WHERE C.ACIadnr = ADRESSE.ADadnr AND C.ACIart = '003') AS _Mail2" &
        ", (SELECT MAX(C.ACIkontakt) FROM AD_CI C WHERE C.ACIadnr = ADRESSE.ADadnr AND C.ACIart = '004') AS _Mail3" &
        ", (SELECT COUNT(*) FROM DOK_AD D WHERE D.DADadnr = ADRESSE.ADadnr) AS _Docs"

    ''' <summary>
    ''' Liest eine Adresse; das zweite Argument ist True/False (Firmen- und Mailfelder werden
    ''' immer gelesen) oder die Verbindung eines Threads.
    ''' </summary>
    Public Shared Function Read_ADRESSE(ByVal nADadnr As Long, Optional ByVal nZusatz As Object = False) As ADRESSE
        ' Felder is always part of the query, whatever nZusatz is; nZusatz and gCnn only go to
        ' Verbindung, which chooses the connection.
        Return LesenEins(Of ADRESSE)(Verbindung(nZusatz, gCnn), "SELECT " & Felder & " FROM ADRESSE WHERE ADRESSE.ADadnr = ?", "ADRESSE", nADadnr)
    End Function

    ''' <summary>
    ''' Die erste nicht gelöschte Adresse mit dieser E-Mail.
    ''' </summary>
    Public Function Read_ADRESSE_mail(ByVal nEmail As String) As ADRESSE
        ' The e-mail is trimmed before comparing, and ORDER BY ADadnr puts the lowest matching
        ' number first.
        Return LesenEins(Of ADRESSE)(gCnn, "SELECT " & Felder & " FROM ADRESSE WHERE ADRESSE.ADemail = ? AND (ADRESSE.ADloek IS NULL OR ADRESSE.ADloek <> '*') ORDER BY ADRESSE.ADadnr", "ADRESSE", Trim(nEmail))
    End Function

    Public Function Insert_ADRESSE(ByVal nADRESSE As ADRESSE) As Boolean
        ' The passed object is stamped, so the caller sees creator and time afterwards.
        nADRESSE.ADeruser = gWinUser
        nADRESSE.ADerda = Now
        ' The phone rows are written only after the address itself. If AdNeu fails, False is
        ' returned and AD_CI is left alone.
        If Not AdNeu(gCnn, "ADRESSE", nADRESSE) Then Return False
        ' Rufnummern_speichern keys its rows by nADRESSE.ADadnr as the object holds it after
        ' AdNeu.
        Return Rufnummern_speichern(nADRESSE)
    End Function

    Public Function Update_ADRESSE(ByVal nADRESSE As ADRESSE) As Boolean
        nADRESSE.ADaeuser = gWinUser
        nADRESSE.ADaeda = Now
        ' Only ADadnr is used as the key. On success the art "000" rows are rebuilt, so edited
        ' phone numbers reach the caller-ID lookup at once.
        If Not AdSchreiben(gCnn, "ADRESSE", nADRESSE, {"ADadnr"}) Then Return False
        Return Rufnummern_speichern(nADRESSE)
    End Function

    ''' <summary>
    ''' Die Telefonnummern der Adresse stehen für die Anruferkennung (Load_AD_CI_ListeTapi) als
    ''' AD_CI-Einträge der Art "000" mit ACIcti.
    ''' </summary>
    Private Shared Function Rufnummern_speichern(ByVal nADRESSE As ADRESSE) As Boolean
        ' Works by delete-then-insert: all art "000" rows of the address go first, while other
        ' arts such as 003/004 stay. A failed delete returns False before anything is inserted.
        If Not Ausführen(gCnn, "DELETE FROM AD_CI WHERE ACIadnr = ? AND ACIart = '000'", "AD_CI", nADRESSE.ADadnr) Then Return False
        ' The four numbers are taken in this order, and the same number in two fields yields two
        ' rows.
        For Each nr As String In {nADRESSE.ADtelp, nADRESSE.ADtelf, nADRESSE.ADmobil1, nADRESSE.ADmobil2}
            ' A number for which AdCtiNummer gives "" is skipped, so empty fields leave no row.
            If AdCtiNummer(nr) <> "" Then
                ' The first failed insert ends the method with False; rows inserted earlier in the
                ' loop remain.
                If Not Ausführen(gCnn, "INSERT INTO AD_CI (ACIadnr, ACIart, ACIkontakt, ACIcti) VALUES (?, '000', ?, ?)", "AD_CI",
                                 nADRESSE.ADadnr, nr, AdCtiNummer(nr)) Then Return False
            End If
        Next
        ' Also True when no number produced a row.
        Return True
    End Function

    ''' <summary>
    ''' Nummer einer nicht gelöschten Adresse mit gleichem Namen, Land und PLZ, sonst 0.
    ''' </summary>
    Public Shared Function Dublette_prüfen(ByVal nZuname As String, ByVal nVorname As String, ByVal nLand As String, ByVal nPlz As String) As Long
        ' All four columns must be equal. Name, first name and PLZ are trimmed; for the country,
        ' only Nothing is turned into "". MIN returns the lowest number, so two active matches 12
        ' and 40 give 12.
        Dim o As Object = AdWert(gCnn, "SELECT MIN(ADadnr) FROM ADRESSE WHERE ADznf1 = ? AND ADvnf2 = ? AND ADland = ? AND ADplz = ? AND (ADloek IS NULL OR ADloek <> '*')",
                               "ADRESSE", Trim(If(nZuname, "")), Trim(If(nVorname, "")), If(nLand, ""), Trim(If(nPlz, "")))
        ' A Nothing result is taken as no duplicate and gives 0.
        If o Is Nothing Then Return 0
        Return CLng(o)
    End Function

    ''' <summary>
    ''' Adressnummer zu einer E-Mail (Adresse oder weitere Mail in AD_CI), sonst zum Suchbegriff;
    ''' 0 wenn keine gefunden wird.
    ''' </summary>
    Public Shared Function GetF_ADadnr(ByVal nEmail As String, ByVal nName As String) As Long
        Dim o As Object = Nothing
        ' A blank or whitespace-only e-mail skips both mail lookups and goes straight to the
        ' search term.
        If Trim(nEmail) <> "" Then
            ' First the main e-mail of active addresses is tried. Only if that finds nothing are
            ' the further mails 003/004 in AD_CI searched, and no deleted-check applies there.
            o = AdWert(gCnn, "SELECT MIN(ADadnr) FROM ADRESSE WHERE ADemail = ? AND (ADloek IS NULL OR ADloek <> '*')", "ADRESSE", Trim(nEmail))
            If o Is Nothing Then o = AdWert(gCnn, "SELECT MIN(ACIadnr) FROM AD_CI WHERE ACIkontakt = ? AND ACIart IN ('003', '004')", "AD_CI", Trim(nEmail))
        End If
        ' The search term is tried only when both mail lookups found nothing. For example, an
        ' unknown mail plus the name "Meier" returns the lowest active address whose ADsube is
        ' exactly "Meier".
        If o Is Nothing AndAlso Trim(nName) <> "" Then
            o = AdWert(gCnn, "SELECT MIN(ADadnr) FROM ADRESSE WHERE ADsube = ? AND (ADloek IS NULL OR ADloek <> '*')", "ADRESSE", Trim(nName))
        End If
        If o Is Nothing Then Return 0
        Return CLng(o)
    End Function

    ''' <summary>
    ''' Suchbegriff einer Adresse; mit nMitFirma wird der Suchbegriff der Firma angehängt.
    ''' </summary>
    Public Shared Function GetF_ADsube(ByVal nADadnr As Long, Optional ByVal nMitFirma As Boolean = False) As String
        Dim sube As String = Feld(nADadnr, "ADsube")
        If Not nMitFirma Then Return sube
        ' A second query reads ADfadnr. A Nothing result becomes 0L and is then looked up through
        ' Feld like any other number.
        Dim firma As String = Feld(CLng(If(AdWert(gCnn, "SELECT ADfadnr FROM ADRESSE WHERE ADadnr = ?", "ADRESSE", nADadnr), 0L)), "ADsube")
        ' Without a firm search term the plain term is returned; otherwise "Meier" and "Firma A"
        ' give "Meier (Firma A)".
        If firma = "" Then Return sube
        Return sube & " (" & firma & ")"
    End Function

    Public Shared Function GetF_ADemail(ByVal nADadnr As Long) As String
        Return Feld(nADadnr, "ADemail")
    End Function

    Public Shared Function GetF_ADbemerkung(ByVal nADadnr As Long) As String
        Return Feld(nADadnr, "ADbemerkung")
    End Function

    Public Shared Function GetF_ADdgnr(ByVal nADadnr As Long) As String
        Return Feld(nADadnr, "ADdgnr")
    End Function

    Public Shared Function GetF_ADzuskennz(ByVal nADadnr As Long) As String
        Return Feld(nADadnr, "ADzuskennz")
    End Function

    ''' <summary>
    ''' nSpalte is built into the SQL text as a column name, so only the fixed names of the GetF_
    ''' wrappers reach it. Nothing from AdWert becomes "".
    ''' </summary>
    Private Shared Function Feld(ByVal nADadnr As Long, ByVal nSpalte As String) As String
        Dim o As Object = AdWert(gCnn, "SELECT " & nSpalte & " FROM ADRESSE WHERE ADadnr = ?", "ADRESSE", nADadnr)
        If o Is Nothing Then Return ""
        Return CStr(o)
    End Function
End Class

Public Class ADRESSEListe
    Private mListe As New List(Of ADRESSE)

    ''' <summary>
    ''' Adressen zum WHERE-Text; das dritte Argument ist ein Datum (nach 1900: nur Adressen ohne
    ''' Verteilereintrag an oder nach diesem Tag) oder die Verbindung eines Threads.
    ''' </summary>
    Public Sub Load_ADRESSE_Liste(ByVal nLimit As String, ByVal nWhere As String, Optional ByVal nDatum As Object = Nothing)
        ' The third argument serves two purposes: Verbindung picks the connection from it, and
        ' when it is a Date it switches the date filter on.
        Dim cnn As OleDbConnection = Verbindung(nDatum, gCnn)
        Dim sql As String = "SELECT " & nLimit & " " & ADRESSE.Felder
        ' Stays Date.MinValue for a connection or Nothing, which keeps the filter off.
        Dim datum As Date = Date.MinValue
        If TypeOf nDatum Is Date Then datum = CDate(nDatum)
        ' Only a date after NULL_DATE adds the latest GFALL_VTL change as _GFVaeda; without it,
        ' the in-memory filter below is skipped as well.
        If datum > NULL_DATE Then sql &= ", (SELECT MAX(V.GFVaeda) FROM GFALL_VTL V WHERE V.GFVadnr = ADRESSE.ADadnr) AS _GFVaeda"
        ' The FROM part comes from AdVon(nWhere) and is followed by nWhere verbatim. Gruppen_lesen
        ' rebuilds the same pair for its subquery.
        mListe = Lesen(Of ADRESSE)(cnn, sql & " FROM " & AdVon(nWhere) & " " & nWhere, "ADRESSE")
        ' The filter runs in memory, after reading and after nLimit, so "TOP 50" can leave fewer
        ' than 50 rows. .Date drops the time, so an address is kept only if its last entry lies
        ' before the start of that day.
        If datum > NULL_DATE Then mListe = mListe.Where(Function(a) a._GFVaeda < datum.Date).ToList
        ' Runs on the same connection, so a thread's connection is used for the group query too.
        Gruppen_lesen(cnn, nWhere)
    End Sub

    ''' <summary>
    ''' Interessenten ohne Projektbezug (kein Verkaufsstatus), deren letzter Kontakt (Verteiler,
    ''' sonst Änderung der Adresse) am oder vor nDatVon liegt.
    ''' </summary>
    Public Sub Load_ADRESSE_Liste2(ByVal nLimit As String, ByVal nWhere As String, ByVal nDatVon As Date)
        ' _GFVaeda is always added here. AdBedingung merges the caller's WHERE with the
        ' not-deleted test and the absence of any TOP_STATUS row.
        Dim sql As String = "SELECT " & nLimit & " " & ADRESSE.Felder &
            ", (SELECT MAX(V.GFVaeda) FROM GFALL_VTL V WHERE V.GFVadnr = ADRESSE.ADadnr) AS _GFVaeda FROM ADRESSE " &
            AdBedingung(nWhere, "(ADRESSE.ADloek IS NULL OR ADRESSE.ADloek <> '*') AND NOT EXISTS (SELECT * FROM TOP_STATUS T WHERE T.TSTadnr = ADRESSE.ADadnr)")
        mListe = Lesen(Of ADRESSE)(gCnn, sql, "ADRESSE")
        If nDatVon > NULL_DATE Then
            ' The last contact is _GFVaeda when it lies after NULL_DATE, otherwise ADaeda, and the
            ' comparison is inclusive. For example, an address with no distribution entry and
            ' ADaeda equal to nDatVon is kept. An nDatVon not after NULL_DATE skips the filter.
            mListe = mListe.Where(Function(a) If(a._GFVaeda > NULL_DATE, a._GFVaeda, a.ADaeda) <= nDatVon).ToList
        End If
    End Sub

    ''' <summary>
    ''' Datenschutz-Suche: Adressen (des Projekts, wenn nProjektnr &lt;&gt; 0) ohne Kaufvertrag,
    ''' deren letzte Änderung, Verteilereintrag und Verkaufsstatus vor nDatum liegen.
    ''' </summary>
    Public Sub Load_ADRESSE_Liste_DSGVO(ByVal nProjektnr As Long, ByVal nDatum As Date)
        ' Excludes deleted addresses, firms (ADadtype 'F') and any address with a status of '4' or
        ' higher, compared as text.
        Dim where As String = "WHERE (ADRESSE.ADloek IS NULL OR ADRESSE.ADloek <> '*') AND ADRESSE.ADadtype <> 'F'" &
            " AND NOT EXISTS (SELECT * FROM TOP_STATUS T WHERE T.TSTadnr = ADRESSE.ADadnr AND T.TSTvkstatus >= '4')"
        ' The project number is written into the SQL as a number, and 0 means all projects.
        If nProjektnr <> 0 Then where &= " AND EXISTS (SELECT * FROM TOP_STATUS T WHERE T.TSTadnr = ADRESSE.ADadnr AND T.TSTprojektnr = " & nProjektnr & ")"
        Dim sql As String = "SELECT " & ADRESSE.Felder &
            ", (SELECT MAX(V.GFVaeda) FROM GFALL_VTL V WHERE V.GFVadnr = ADRESSE.ADadnr) AS _GFVaeda" &
            ", (SELECT MAX(T.TSTaeda) FROM TOP_STATUS T WHERE T.TSTadnr = ADRESSE.ADadnr) AS _TSTaeda FROM ADRESSE " & where & " ORDER BY ADRESSE.ADsube"
        ' All three dates must be strictly before the day of nDatum, so a single recent change,
        ' entry or status keeps the address out of the list.
        mListe = Lesen(Of ADRESSE)(gCnn, sql, "ADRESSE").Where(Function(a) a.ADaeda < nDatum.Date AndAlso a._GFVaeda < nDatum.Date AndAlso a._TSTaeda < nDatum.Date).ToList
    End Sub

    ''' <summary>
    ''' _Gruppen: die Gruppen der geladenen Adressen, durch Komma getrennt.
    ''' </summary>
    Private Sub Gruppen_lesen(ByVal nCnn As OleDbConnection, ByVal nWhere As String)
        ' Nothing loaded means no group query at all.
        If mListe.Count = 0 Then Exit Sub
        Dim gruppen As New Dictionary(Of Long, List(Of String))
        ' The IN subquery repeats the list's FROM and WHERE (through AdOhneOrder) without nLimit,
        ' so members of addresses beyond a TOP limit are read but never matched. Sorting by group
        ' makes each joined text alphabetical.
        For Each g As GRUPPE_MBR In Lesen(Of GRUPPE_MBR)(nCnn, "SELECT GRMadnr, GRMgruppe FROM GRUPPE_MBR WHERE GRMadnr IN (SELECT ADRESSE.ADadnr FROM " & AdVon(nWhere) & " " &
                                                         AdOhneOrder(nWhere) & ") ORDER BY GRMadnr, GRMgruppe", "GRUPPE_MBR")
            If Not gruppen.ContainsKey(g.GRMadnr) Then gruppen(g.GRMadnr) = New List(Of String)
            gruppen(g.GRMadnr).Add(g.GRMgruppe)
        Next
        For Each a As ADRESSE In mListe
            ' Addresses without members keep ""; groups "A" and "B" give "A, B".
            If gruppen.ContainsKey(a.ADadnr) Then a._Gruppen = String.Join(", ", gruppen(a.ADadnr))
        Next
    End Sub

    Public ReadOnly Property Count_ADRESSE As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_ADRESSE(ByVal i As Long) As ADRESSE
        ' 1-based; 0 or anything past Count_ADRESSE throws.
        Return mListe(i - 1)
    End Function
End Class
