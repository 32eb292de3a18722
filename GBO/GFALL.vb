Imports OleDb
Imports VELLENIA.syKonstanten

''' <summary>
''' Geschäftsfall (Tabelle GFALL): Kopf mit Bezug (Projekt, Einheit, Verträge, Mangel) und Status;
''' die Felder GFA... sind die der Aktivität an Position 1 (Tabelle GFALL_AKT: Art, Vorlage, Journal,
''' Dokument GFAstoreid in MIVILOR). Die Listen lesen Empfänger (_GFVsort), Vorlage, Projekt und
''' offene Wiedervorlage dazu.
''' </summary>
Public Class GFALL
    ''' <summary>
    ''' Number of the business case. It is the key of GFALL and the link used by GFALL_AKT,
    ''' GFALL_VTL, GFALL_MG and the resubmission subquery.
    ''' </summary>
    Public Property GFgfnummer As Long
    Public Property GFprojektnr As Long
    Public Property GFeinheitennr As String = ""
    Public Property GFkvertragsnr As Long
    Public Property GFmvertragsnr As Long
    Public Property GFwvertragsnr As Long
    Public Property GFerposnr As Long
    Public Property GFmangelId As Long
    Public Property GFgfvorlagenr As Long
    Public Property GFbezeichnung As String = ""
    Public Property GFbemerkung As String = ""
    Public Property GFdatum As Date
    Public Property GFwvdatum As Date
    Public Property GFkategorie As String = ""
    Public Property GFklasse As String = ""
    Public Property GFsortierung As String = ""
    Public Property GFvertraulich As String = ""
    Public Property GFstatus As String = ""
    Public Property GFlink As String = ""
    Public Property GFvbez As String = ""
    Public Property GFbenutzerFuer As String = ""
    Public Property GFfiletype As String = ""
    Public Property GFdocs As Long
    ''' <summary>
    ''' Reads take GFAart through GFAstoreid from the joined GFALL_AKT row at position 1, and Insert
    ''' and Update write them back through Aktivität_schreiben.
    ''' </summary>
    Public Property GFAart As String = ""
    Public Property GFAvorlage As String = ""
    Public Property GFAjournal As Boolean
    Public Property GFApgm As String = ""
    Public Property GFAstoreid As Long
    Public Property GFloek As String = ""
    Public Property GFeruser As String = ""
    Public Property GFerda As Date
    Public Property GFaeuser As String = ""
    Public Property GFaeda As Date

    ''' <summary>
    ''' The underscore properties are filled only by GFALLListe queries that add Zusatz and a
    ''' _GFVsort column; Read_GFALL and Load_GFALL_Liste_PUR leave them unset.
    ''' </summary>
    Public Property _GFVsort As String = ""
    Public Property _GVLbezeichnung As String = ""
    Public Property _PJkurzzeichen As String = ""
    Public Property _PJname As String = ""
    Public Property _TMNid As Long

    ''' <summary>
    ''' Die Spalten der Listen ohne Empfänger-Verknüpfung (Empfänger als erster Originalempfänger).
    ''' </summary>
    Friend Const Von As String = "(GFALL LEFT JOIN GFALL_AKT ON GFALL_AKT.GFAgfnummer = GFALL.GFgfnummer AND GFALL_AKT.GFApos = 1)"
    ''' <summary>
    ''' Von joins GFALL_AKT with a LEFT JOIN on position 1 only, so every case appears once even
    ''' without an activity, with its GFA fields empty. Aktivität begins with a comma and names
    ''' GFALL_AKT, so it only fits after GFALL.* in a query that uses Von.
    ''' </summary>
    Friend Const Aktivität As String = ", GFALL_AKT.GFAart, GFALL_AKT.GFAvorlage, GFALL_AKT.GFAjournal, GFALL_AKT.GFApgm, GFALL_AKT.GFAstoreid"

    ''' <summary>
    ''' Correlated subqueries give one value per case. _TMNid is the highest open resubmission id,
    ''' taken from rows with TMNerledigt = 0 whose TMNloek is null or not '*'. For ids 5 (done), 7
    ''' and 9 (open) it yields 9; with none open it is null. The text refers to GFALL by name, so
    ''' the outer query must expose that table under this name.
    ''' </summary>
    Friend Const Zusatz As String =
        ", (SELECT GVLbezeichnung FROM GFALL_VORLAGE WHERE GVLgfvorlagenr = GFALL.GFgfvorlagenr) AS _GVLbezeichnung" &
        ", (SELECT PJkurzzeichen FROM PROJEKT WHERE PJprojektnr = GFALL.GFprojektnr) AS _PJkurzzeichen" &
        ", (SELECT PJname FROM PROJEKT WHERE PJprojektnr = GFALL.GFprojektnr) AS _PJname" &
        ", (SELECT MAX(TMNid) FROM WIEDERVORLAGE WHERE TMNgfnummer = GFALL.GFgfnummer AND TMNerledigt = 0 AND (TMNloek IS NULL OR TMNloek <> '*')) AS _TMNid"

    Public Function Read_GFALL(ByVal nGFgfnummer As Long) As GFALL
        ' Single read with the activity fields but without Zusatz or _GFVsort, so project name,
        ' template designation and open resubmission stay unset.
        Return LesenEins(Of GFALL)(gCnn, "SELECT GFALL.*" & Aktivität & " FROM " & Von & " WHERE GFALL.GFgfnummer = ?", "GFALL", nGFgfnummer)
    End Function

    Public Function Insert_GFALL(ByVal nGFALL As GFALL) As Boolean
        nGFALL.GFeruser = gWinUser
        nGFALL.GFerda = Now
        ' The header goes in first, and if AdNeu fails no activity is written. If
        ' Aktivität_schreiben then fails, False is returned while the GFALL row already written
        ' remains, because nothing here undoes it. The activity is keyed by nGFALL.GFgfnummer as
        ' it stands after AdNeu.
        If Not AdNeu(gCnn, "GFALL", nGFALL) Then Return False
        Return Aktivität_schreiben(nGFALL)
    End Function

    Public Function Update_GFALL(ByVal nGFALL As GFALL) As Boolean
        nGFALL.GFaeuser = gWinUser
        nGFALL.GFaeda = Now
        ' Same order as Insert: the header is written by GFgfnummer through AdSchreiben, then the
        ' position-1 activity is replaced from the object's GFA fields, so whatever values those
        ' carry, empty ones included, become the stored activity.
        If Not AdSchreiben(gCnn, "GFALL", nGFALL, {"GFgfnummer"}) Then Return False
        Return Aktivität_schreiben(nGFALL)
    End Function

    ''' <summary>
    ''' Schreibt die Aktivität an Position 1 (GFALL_AKT) neu.
    ''' </summary>
    Private Shared Function Aktivität_schreiben(ByVal g As GFALL) As Boolean
        ' Deleting and then inserting leaves exactly one position-1 row, whether or not one
        ' existed before. A failed delete stops before the insert; a failed insert after a
        ' successful delete leaves the case with no position-1 activity. Other positions are not
        ' touched.
        If Not Ausführen(gCnn, "DELETE FROM GFALL_AKT WHERE GFAgfnummer = ? AND GFApos = 1", "GFALL_AKT", g.GFgfnummer) Then Return False
        ' Parameters bind positionally to the six ? placeholders: GFApos is the literal 1, Nothing
        ' strings become empty strings, and GFAjournal and GFAstoreid are passed as they are.
        Return Ausführen(gCnn, "INSERT INTO GFALL_AKT (GFAgfnummer, GFApos, GFAart, GFAvorlage, GFAjournal, GFApgm, GFAstoreid) VALUES (?, 1, ?, ?, ?, ?, ?)", "GFALL_AKT",
                         g.GFgfnummer, If(g.GFAart, ""), If(g.GFAvorlage, ""), g.GFAjournal, If(g.GFApgm, ""), g.GFAstoreid)
    End Function

    ''' <summary>
    ''' Schreibt nur den Dateityp des Dokuments (nach Umwandlung, z.B. doc in pdf).
    ''' </summary>
    Public Function Update_GFALL_GFfiletype(ByVal nGFALL As GFALL) As Boolean
        ' Only GFfiletype and the change stamps are written, and the row is found by GFgfnummer;
        ' every other field of nGFALL, including its activity, is ignored.
        Return Ausführen(gCnn, "UPDATE GFALL SET GFfiletype = ?, GFaeuser = ?, GFaeda = ? WHERE GFgfnummer = ?", "GFALL",
                         If(nGFALL.GFfiletype, ""), gWinUser, Now, nGFALL.GFgfnummer)
    End Function

    ''' <summary>
    ''' Schreibt nur das Projekt (Umbuchen).
    ''' </summary>
    Public Function Update_GFALL_GFprojektnr(ByVal nGFALL As GFALL) As Boolean
        ' Same pattern for GFprojektnr alone; the change stamps come from gWinUser and Now, not
        ' from the object's GFaeuser and GFaeda.
        Return Ausführen(gCnn, "UPDATE GFALL SET GFprojektnr = ?, GFaeuser = ?, GFaeda = ? WHERE GFgfnummer = ?", "GFALL",
                         nGFALL.GFprojektnr, gWinUser, Now, nGFALL.GFgfnummer)
    End Function
End Class

''' <summary>
''' Holds the result of the last Load call; each Load replaces mListe entirely.
''' </summary>
Public Class GFALLListe
    Private mListe As New List(Of GFALL)

    ''' <summary>
    ''' Geschäftsfälle zum WHERE-Text auf GFALL.
    ''' </summary>
    Public Sub Load_GFALL_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' Returns one row per case. _GFVsort is the smallest sort name among the original
        ' recipients (GFVkopie = 0): with originals 'M' and 'D' and a copy 'A' it is 'D', and a
        ' case with only copies or no recipients gets null. nWhere follows the FROM part, so it
        ' must be empty or a clause that can stand there, such as a WHERE.
        mListe = Lesen(Of GFALL)(gCnn, "SELECT " & nLimit & " GFALL.*" & GFALL.Aktivität & GFALL.Zusatz &
                                 ", (SELECT MIN(V.GFVsort) FROM GFALL_VTL V WHERE V.GFVgfnummer = GFALL.GFgfnummer AND V.GFVkopie = 0) AS _GFVsort" &
                                 " FROM " & GFALL.Von & " " & nWhere, "GFALL")
    End Sub

    ''' <summary>
    ''' Geschäftsfälle je Empfänger (GFALL_VTL, der WHERE-Text darf GFV-Spalten nennen).
    ''' </summary>
    Public Sub Load_GFALL_Liste_MVK(ByVal nLimit As String, ByVal nWhere As String)
        ' The INNER JOIN gives one row per recipient and drops cases without any recipient; copies
        ' are included unless nWhere excludes them, and _GFVsort is that recipient's own sort
        ' name.
        mListe = Lesen(Of GFALL)(gCnn, "SELECT " & nLimit & " GFALL.*" & GFALL.Aktivität & GFALL.Zusatz & ", GFALL_VTL.GFVsort AS _GFVsort" &
                                 " FROM " & GFALL.Von & " INNER JOIN GFALL_VTL ON GFALL_VTL.GFVgfnummer = GFALL.GFgfnummer " & nWhere, "GFALL")
    End Sub

    ''' <summary>
    ''' Geschäftsfälle zu Mängeln (GFALL_MG) je Empfänger (GFALL_VTL).
    ''' </summary>
    Public Sub Load_GFALL_Liste_MNG(ByVal nLimit As String, ByVal nWhere As String)
        ' A case appears once per defect link in GFALL_MG for each of its recipients, so two links
        ' and three recipients give six rows. The LEFT JOIN on GFALL_VTL keeps cases without
        ' recipients, with _GFVsort empty, while cases without a GFALL_MG link are left out.
        mListe = Lesen(Of GFALL)(gCnn, "SELECT " & nLimit & " GFALL.*" & GFALL.Aktivität & GFALL.Zusatz & ", GFALL_VTL.GFVsort AS _GFVsort" &
                                 " FROM (" & GFALL.Von & " INNER JOIN GFALL_MG ON GFALL_MG.GFMgfnummer = GFALL.GFgfnummer)" &
                                 " LEFT JOIN GFALL_VTL ON GFALL_VTL.GFVgfnummer = GFALL.GFgfnummer " & nWhere, "GFALL")
    End Sub

    ''' <summary>
    ''' Nur die Geschäftsfälle selbst (Export).
    ''' </summary>
    Public Sub Load_GFALL_Liste_PUR(ByVal nLimit As String, ByVal nWhere As String)
        ' The leanest query, with no Zusatz and no recipient, so only the GFALL columns and the
        ' activity fields are filled.
        mListe = Lesen(Of GFALL)(gCnn, "SELECT " & nLimit & " GFALL.*" & GFALL.Aktivität & " FROM " & GFALL.Von & " " & nWhere, "GFALL")
    End Sub

    Public ReadOnly Property Count_GFALL As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_GFALL(ByVal i As Long) As GFALL
        ' 1-based without a range check: i must lie between 1 and Count_GFALL, otherwise the List
        ' indexer throws ArgumentOutOfRangeException.
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Empfänger (Verteiler) eines Geschäftsfalls (Tabelle GFALL_VTL): Adresse, Sortiername,
''' Zusendekennzeichen und Kopie-Kennzeichen (GFVkopie True = Kopieempfänger). Die Listen lesen
''' die Felder des Geschäftsfalls (_GF...) und der Adresse (_AD...) dazu.
''' </summary>
Public Class GFALL_VTL
    ''' <summary>
    ''' GFVgfnummer and GFVadnr together locate a recipient row in Read, Update and Delete; GFVkopie
    ''' is not part of that pair.
    ''' </summary>
    Public Property GFVgfnummer As Long
    Public Property GFVadnr As Long
    Public Property GFVsort As String = ""
    Public Property GFVzuskennz As String = ""
    Public Property GFVkopie As Boolean
    Public Property GFVnomail As Integer
    Public Property GFVkaeufer As Integer
    Public Property GFVprojektnr As Long
    Public Property GFVeinheitennr As String = ""
    Public Property GFVkvertragsnr As Long
    Public Property GFVwvertragsnr As Long
    Public Property GFVprojektnrTST As Long
    Public Property GFVeinheitenTST As String = ""
    Public Property GFVerstdat As Date
    Public Property GFVloek As String = ""
    Public Property GFVeruser As String = ""
    Public Property GFVerda As Date
    Public Property GFVaeuser As String = ""
    Public Property GFVaeda As Date

    ''' <summary>
    ''' The underscore properties mirror the case, its activity, project, template, resubmission and
    ''' address; only GFALL_VTLListe queries using Felder fill them.
    ''' </summary>
    Public Property _GFprojektnr As Long
    Public Property _GFeinheitennr As String = ""
    Public Property _GFkvertragsnr As Long
    Public Property _GFmvertragsnr As Long
    Public Property _GFwvertragsnr As Long
    Public Property _GFerposnr As Long
    Public Property _GFmangelid As Long
    Public Property _GFgfvorlagenr As Long
    Public Property _GFbezeichnung As String = ""
    Public Property _GFbemerkung As String = ""
    Public Property _GFdatum As Date
    Public Property _GFklasse As String = ""
    Public Property _GFlink As String = ""
    Public Property _GFfiletype As String = ""
    Public Property _GFdocs As Long
    Public Property _GFAstoreid As Long
    Public Property _GFeruser As String = ""
    Public Property _GFerda As Date
    Public Property _GFaeuser As String = ""
    Public Property _GFaeda As Date
    Public Property _GVLbezeichnung As String = ""
    Public Property _PJkurzzeichen As String = ""
    Public Property _PJname As String = ""
    Public Property _TMNid As Long
    Public Property _ADsube As String = ""
    Public Property _ADsubeF As String = ""
    Public Property _ADemail As String = ""
    Public Property _ADland As String = ""
    Public Property _ADplz As String = ""
    Public Property _ADort As String = ""

    Public Function Read_GFALL_VTL(ByVal nGFVgfnummer As Long, ByVal nGFVadnr As Long) As GFALL_VTL
        ' If the same address is listed more than once for the case, the ORDER BY puts the rows
        ' with the higher GFVkopie value first.
        Return LesenEins(Of GFALL_VTL)(gCnn, "SELECT * FROM GFALL_VTL WHERE GFVgfnummer = ? AND GFVadnr = ? ORDER BY GFVkopie DESC", "GFALL_VTL", nGFVgfnummer, nGFVadnr)
    End Function

    ''' <summary>
    ''' Nimmt den Empfänger auf, wenn die Adresse noch nicht im Verteiler des Geschäftsfalls steht.
    ''' </summary>
    Public Function Insert_GFALL_VTL(ByVal nGFALL_VTL As GFALL_VTL) As Boolean
        ' An existing row for the same case and address counts as success and is left unchanged,
        ' even when the new object differs, for example in GFVkopie or GFVzuskennz. The check and
        ' the insert run as two separate statements.
        If Read_GFALL_VTL(nGFALL_VTL.GFVgfnummer, nGFALL_VTL.GFVadnr) IsNot Nothing Then Return True
        Return Insert_GFALL_VTL_nocheck(nGFALL_VTL)
    End Function

    ''' <summary>
    ''' Nimmt den Empfänger ohne Prüfung auf.
    ''' </summary>
    Public Function Insert_GFALL_VTL_nocheck(ByVal nGFALL_VTL As GFALL_VTL) As Boolean
        ' Creation and change stamps get the same user and time, so a row inserted here starts
        ' with matching stamps.
        nGFALL_VTL.GFVeruser = gWinUser
        nGFALL_VTL.GFVerda = Now
        nGFALL_VTL.GFVaeuser = gWinUser
        nGFALL_VTL.GFVaeda = Now
        Return AdNeu(gCnn, "GFALL_VTL", nGFALL_VTL)
    End Function

    Public Function Update_GFALL_VTL(ByVal nGFALL_VTL As GFALL_VTL) As Boolean
        nGFALL_VTL.GFVaeuser = gWinUser
        nGFALL_VTL.GFVaeda = Now
        Return AdSchreiben(gCnn, "GFALL_VTL", nGFALL_VTL, {"GFVgfnummer", "GFVadnr"})
    End Function

    ''' <summary>
    ''' Entfernt die Adresse aus dem Verteiler (der Geschäftsfall bleibt).
    ''' </summary>
    Public Function Delete_GFALL_VTL(ByVal nGFALL_VTL As GFALL_VTL) As Boolean
        ' The WHERE ignores GFVkopie, so an original entry and a copy entry for the same address
        ' are both removed.
        Return Ausführen(gCnn, "DELETE FROM GFALL_VTL WHERE GFVgfnummer = ? AND GFVadnr = ?", "GFALL_VTL", nGFALL_VTL.GFVgfnummer, nGFALL_VTL.GFVadnr)
    End Function
End Class

Public Class GFALL_VTLListe
    Private mListe As New List(Of GFALL_VTL)

    ''' <summary>
    ''' Felder holds the column list and the whole FROM part, and ends in a space so the WHERE text
    ''' can follow directly. The LEFT JOIN to GFALL keeps recipients whose case row is missing, and
    ''' GFALL.Zusatz works here because GFALL is joined under its own name. _ADsubeF is the ADsube
    ''' of the address referenced by the recipient address's ADfadnr.
    ''' </summary>
    Private Const Felder As String = "GFALL_VTL.*" &
        ", GFALL.GFprojektnr AS _GFprojektnr, GFALL.GFeinheitennr AS _GFeinheitennr, GFALL.GFkvertragsnr AS _GFkvertragsnr" &
        ", GFALL.GFmvertragsnr AS _GFmvertragsnr, GFALL.GFwvertragsnr AS _GFwvertragsnr, GFALL.GFerposnr AS _GFerposnr" &
        ", GFALL.GFmangelId AS _GFmangelid, GFALL.GFgfvorlagenr AS _GFgfvorlagenr, GFALL.GFbezeichnung AS _GFbezeichnung" &
        ", GFALL.GFbemerkung AS _GFbemerkung, GFALL.GFdatum AS _GFdatum, GFALL.GFklasse AS _GFklasse, GFALL.GFlink AS _GFlink" &
        ", GFALL.GFfiletype AS _GFfiletype, GFALL.GFdocs AS _GFdocs, GFALL_AKT.GFAstoreid AS _GFAstoreid" &
        ", GFALL.GFeruser AS _GFeruser, GFALL.GFerda AS _GFerda, GFALL.GFaeuser AS _GFaeuser, GFALL.GFaeda AS _GFaeda" &
        GFALL.Zusatz &
        ", (SELECT A.ADsube FROM ADRESSE A WHERE A.ADadnr = GFALL_VTL.GFVadnr) AS _ADsube" &
        ", (SELECT F.ADsube FROM ADRESSE A INNER JOIN ADRESSE F ON F.ADadnr = A.ADfadnr WHERE A.ADadnr = GFALL_VTL.GFVadnr) AS _ADsubeF" &
        ", (SELECT A.ADemail FROM ADRESSE A WHERE A.ADadnr = GFALL_VTL.GFVadnr) AS _ADemail" &
        ", (SELECT A.ADland FROM ADRESSE A WHERE A.ADadnr = GFALL_VTL.GFVadnr) AS _ADland" &
        ", (SELECT A.ADplz FROM ADRESSE A WHERE A.ADadnr = GFALL_VTL.GFVadnr) AS _ADplz" &
        ", (SELECT A.ADort FROM ADRESSE A WHERE A.ADadnr = GFALL_VTL.GFVadnr) AS _ADort" &
        " FROM (GFALL_VTL LEFT JOIN GFALL ON GFALL.GFgfnummer = GFALL_VTL.GFVgfnummer)" &
        " LEFT JOIN GFALL_AKT ON GFALL_AKT.GFAgfnummer = GFALL.GFgfnummer AND GFALL_AKT.GFApos = 1 "

    ''' <summary>
    ''' Empfänger mit den Feldern des Geschäftsfalls (der WHERE-Text darf GF-Spalten nennen);
    ''' ohne nMitKopien nur die Originalempfänger (GFVkopie = 0).
    ''' </summary>
    Public Sub Load_GFALL_VTL_Liste(ByVal nLimit As String, ByVal nWhere As String, ByVal nMitKopien As Boolean)
        ' With nMitKopien False, Kopien adds the condition GFALL_VTL.GFVkopie = 0 to nWhere, so
        ' only original recipients remain.
        mListe = Lesen(Of GFALL_VTL)(gCnn, "SELECT " & nLimit & " " & Felder & Kopien(nWhere, nMitKopien), "GFALL_VTL")
    End Sub

    ''' <summary>
    ''' Wie Load_GFALL_VTL_Liste mit Kopieempfängern (Verteiler für Outlook / Anzeige).
    ''' </summary>
    Public Sub Load_GFALL_VTL_Liste_OL(ByVal nLimit As String, ByVal nWhere As String)
        ' There is no Kopien call, so copies stay in unless nWhere excludes them.
        mListe = Lesen(Of GFALL_VTL)(gCnn, "SELECT " & nLimit & " " & Felder & nWhere, "GFALL_VTL")
    End Sub

    ''' <summary>
    ''' Nur die Verteilereinträge selbst.
    ''' </summary>
    Public Sub Load_GFALL_VTL_Liste_kurz(ByVal nLimit As String, ByVal nWhere As String, Optional ByVal nMitKopien As Boolean = True)
        ' Only GFALL_VTL columns are read, so the underscore properties stay unset; copies are
        ' included by default, while Load_GFALL_VTL_Liste always requires nMitKopien.
        mListe = Lesen(Of GFALL_VTL)(gCnn, "SELECT " & nLimit & " GFALL_VTL.* FROM GFALL_VTL " & Kopien(nWhere, nMitKopien), "GFALL_VTL")
    End Sub

    Private Shared Function Kopien(ByVal nWhere As String, ByVal nMitKopien As Boolean) As String
        ' True returns nWhere unchanged; otherwise the filter is handed to AdBedingung together
        ' with nWhere.
        If nMitKopien Then Return nWhere
        Return AdBedingung(nWhere, "GFALL_VTL.GFVkopie = 0")
    End Function

    Public Sub Clear()
        ' Empties the list without running a query; Count_GFALL_VTL is 0 afterwards.
        mListe.Clear()
    End Sub

    Public ReadOnly Property Count_GFALL_VTL As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_GFALL_VTL(ByVal i As Long) As GFALL_VTL
        ' 1-based like the other accessors here, but without a range check, so an index outside 1
        ' to Count makes the List indexer throw.
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Geschäftsfall-Vorlage (Tabelle GFALL_VORLAGE): Bezeichnung, Kategorie, Bereich, Projekt
''' (0 = alle), Tage bis zur Wiedervorlage; GVLkzprog kennzeichnet die Vorlagen, die das Programm
''' selbst verwendet. Die Aktivität steht in GFALL_VORLAGE_AKT (Position 1).
''' </summary>
Public Class GFALL_VORLAGE
    Public Property GVLgfvorlagenr As Long
    Public Property GVLbezeichnung As String = ""
    Public Property GVLbemerkung As String = ""
    Public Property GVLkategorie As String = ""
    Public Property GVLbereich As String = ""
    Public Property GVLprojektnr As Long
    Public Property GVLsort As String = ""
    Public Property GVLwvtage As Integer
    Public Property GVLjournal As Boolean
    Public Property GVLkzprog As Boolean
    Public Property GVLloek As String = ""
    Public Property GVLeruser As String = ""
    Public Property GVLerda As Date
    Public Property GVLaeuser As String = ""
    Public Property GVLaeda As Date

    ''' <summary>
    ''' Filled only by Load_GFALL_VORLAGE_Liste, from position 1 of GFALL_VORLAGE_AKT and from
    ''' PROJEKT; Read_GFALL_VORLAGE leaves them unset.
    ''' </summary>
    Public Property _GVAart As String = ""
    Public Property _GVAvorlagedok As String = ""
    Public Property _PJkurzzeichen As String = ""
    Public Property _PJname As String = ""

    Public Function Read_GFALL_VORLAGE(ByVal nGVLgfvorlagenr As Long) As GFALL_VORLAGE
        ' Plain read of the template row, without activity or project fields.
        Return LesenEins(Of GFALL_VORLAGE)(gCnn, "SELECT * FROM GFALL_VORLAGE WHERE GVLgfvorlagenr = ?", "GFALL_VORLAGE", nGVLgfvorlagenr)
    End Function

    Public Function Insert_GFALL_VORLAGE(ByVal nGFALL_VORLAGE As GFALL_VORLAGE) As Boolean
        nGFALL_VORLAGE.GVLeruser = gWinUser
        nGFALL_VORLAGE.GVLerda = Now
        ' Only the creation stamp is set on insert; the change fields are not touched here.
        Return AdNeu(gCnn, "GFALL_VORLAGE", nGFALL_VORLAGE)
    End Function

    Public Function Update_GFALL_VORLAGE(ByVal nGFALL_VORLAGE As GFALL_VORLAGE) As Boolean
        nGFALL_VORLAGE.GVLaeuser = gWinUser
        nGFALL_VORLAGE.GVLaeda = Now
        Return AdSchreiben(gCnn, "GFALL_VORLAGE", nGFALL_VORLAGE, {"GVLgfvorlagenr"})
    End Function
End Class

Public Class GFALL_VORLAGEListe
    Private mListe As New List(Of GFALL_VORLAGE)

    Public Sub Load_GFALL_VORLAGE_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' The LEFT JOIN on position 1 keeps templates without an activity and lets nWhere name GVA
        ' columns. The subqueries fetch the same position-1 values again as aliases, plus the
        ' project's short sign and name.
        mListe = Lesen(Of GFALL_VORLAGE)(gCnn, "SELECT " & nLimit & " GFALL_VORLAGE.*" &
            ", (SELECT GVAart FROM GFALL_VORLAGE_AKT WHERE GVAgfvorlagenr = GFALL_VORLAGE.GVLgfvorlagenr AND GVApos = 1) AS _GVAart" &
            ", (SELECT GVAvorlagedok FROM GFALL_VORLAGE_AKT WHERE GVAgfvorlagenr = GFALL_VORLAGE.GVLgfvorlagenr AND GVApos = 1) AS _GVAvorlagedok" &
            ", (SELECT PJkurzzeichen FROM PROJEKT WHERE PJprojektnr = GFALL_VORLAGE.GVLprojektnr) AS _PJkurzzeichen" &
            ", (SELECT PJname FROM PROJEKT WHERE PJprojektnr = GFALL_VORLAGE.GVLprojektnr) AS _PJname" &
            " FROM GFALL_VORLAGE LEFT JOIN GFALL_VORLAGE_AKT ON GVAgfvorlagenr = GVLgfvorlagenr AND GVApos = 1 " & nWhere, "GFALL_VORLAGE")
    End Sub

    Public ReadOnly Property Count_GFALL_VORLAGE As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_GFALL_VORLAGE(ByVal i As Long) As GFALL_VORLAGE
        ' No range check: i must be between 1 and Count_GFALL_VORLAGE.
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Aktivität einer Geschäftsfall-Vorlage (Tabelle GFALL_VORLAGE_AKT) je Position: Art,
''' Vorlagedokument (unter gDokPath), Ablage-Unterordner, Journal.
''' </summary>
Public Class GFALL_VORLAGE_AKT
    Public Property GVAgfvorlagenr As Long
    ''' <summary>
    ''' Position within the template. Together with GVAgfvorlagenr it is the key for Read and
    ''' Update, and the template list reads position 1.
    ''' </summary>
    Public Property GVApos As Long
    Public Property GVAart As String = ""
    Public Property GVAbezeichnung As String = ""
    Public Property GVAvorlagedok As String = ""
    Public Property GVAsubdir_dokabl As String = ""
    Public Property GVAjournal As Boolean
    Public Property GVAloek As String = ""

    Public Function Read_GFALL_VORLAGE_AKT(ByVal nGVAgfvorlagenr As Long, ByVal nGVApos As Long) As GFALL_VORLAGE_AKT
        Return LesenEins(Of GFALL_VORLAGE_AKT)(gCnn, "SELECT * FROM GFALL_VORLAGE_AKT WHERE GVAgfvorlagenr = ? AND GVApos = ?", "GFALL_VORLAGE_AKT", nGVAgfvorlagenr, nGVApos)
    End Function

    Public Function Insert_GFALL_VORLAGE_AKT(ByVal nGFALL_VORLAGE_AKT As GFALL_VORLAGE_AKT) As Boolean
        ' This type has no user or time stamp properties, so insert and update pass the object on
        ' without setting anything.
        Return AdNeu(gCnn, "GFALL_VORLAGE_AKT", nGFALL_VORLAGE_AKT)
    End Function

    Public Function Update_GFALL_VORLAGE_AKT(ByVal nGFALL_VORLAGE_AKT As GFALL_VORLAGE_AKT) As Boolean
        Return AdSchreiben(gCnn, "GFALL_VORLAGE_AKT", nGFALL_VORLAGE_AKT, {"GVAgfvorlagenr", "GVApos"})
    End Function
End Class

Public Class GFALL_VORLAGE_AKTListe
    Private mListe As New List(Of GFALL_VORLAGE_AKT)

    Public Sub Load_GFALL_VORLAGE_AKT_Liste(ByVal nLimit As String, ByVal nWhere As String)
        mListe = Lesen(Of GFALL_VORLAGE_AKT)(gCnn, "SELECT " & nLimit & " * FROM GFALL_VORLAGE_AKT " & nWhere, "GFALL_VORLAGE_AKT")
    End Sub

    Public ReadOnly Property Count_GFALL_VORLAGE_AKT As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_GFALL_VORLAGE_AKT(ByVal i As Long) As GFALL_VORLAGE_AKT
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Zuordnung eines Geschäftsfalls zu einem Mangel (Tabelle GFALL_MG).
''' </summary>
Public Class GFALL_MG
    ''' <summary>
    ''' Link between a case and a defect. A case can have several rows here, and
    ''' Load_GFALL_Liste_MNG lists the case once per row.
    ''' </summary>
    Public Property GFMgfnummer As Long
    Public Property GFMmangelid As Long
    Public Property GFMart As String = ""

    Public Function Insert_GFALL_MG(ByVal nGFALL_MG As GFALL_MG) As Boolean
        ' This class offers only inserting; links are read through GFALL_MGListe.
        Return AdNeu(gCnn, "GFALL_MG", nGFALL_MG)
    End Function
End Class

Public Class GFALL_MGListe
    Private mListe As New List(Of GFALL_MG)

    Public Sub Load_GFALL_MG_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' nLimit goes between SELECT and *, and nWhere after the table name.
        mListe = Lesen(Of GFALL_MG)(gCnn, "SELECT " & nLimit & " * FROM GFALL_MG " & nWhere, "GFALL_MG")
    End Sub

    Public ReadOnly Property Count_GFALL_MG As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_GFALL_MG(ByVal i As Long) As GFALL_MG
        ' 1-based, without a range check.
        Return mListe(i - 1)
    End Function
End Class
