Imports VELLENIA.syKonstanten

''' <summary>
''' Mangel (Tabelle MAENGEL) an einer Einheit eines Projekts. Adressen: MNGadnr Kontakt, MNGadnrEH und
''' MNGadnr2EH Käufer, MNGadnrWV Unternehmer, MNGadnrERL Empfänger der Erledigt-Meldung; _REoffen ist
''' die noch nicht abgerechnete Weiterverrechnung des Mangels, _Docs die Zahl seiner Dokumente.
''' </summary>
Public Class MAENGEL
    ''' <summary>
    ''' The underscore properties from _ADsubeK1 to _REoffen get their values from the aliased
    ''' columns of cSelect, for example _ADsubeKO from the subquery on MNGadnr and _ADsubeU from the
    ''' ADRESSE row joined on MNGadnrWV.
    ''' </summary>
    Public Property _ADsubeK1 As String = ""
    Public Property _ADsubeK2 As String = ""
    Public Property _ADsubeKO As String = ""
    Public Property _ADsubeN As String = ""
    Public Property _ADsubeU As String = ""
    ''' <summary>
    ''' COUNT(*) over DOK_MNG rows whose DMGmngid equals MNGid, so a defect without documents gets
    ''' 0.
    ''' </summary>
    Public Property _Docs As Long
    Public Property _GEWbezeichnung As String = ""
    Public Property _PJbereich As String = ""
    Public Property _PJkurzzeichen As String = ""
    Public Property _PJname As String = ""
    ''' <summary>
    ''' SUM of ERWnetto over the ER_VERR rows of this defect with ERWabgerechnet = '0'; in SQL a SUM
    ''' over no rows is NULL, not 0.
    ''' </summary>
    Public Property _REoffen As Decimal
    Public Property MNGabnahme_von As String = ""
    Public Property MNGabnahmedatum As Date
    Public Property MNGabrechnung As String = ""
    Public Property MNGadnr As Long
    Public Property MNGadnr2EH As Long
    Public Property MNGadnrEH As Long
    Public Property MNGadnrERL As Long
    Public Property MNGadnrWV As Long
    Public Property MNGaeda As Date
    Public Property MNGaeuser As String = ""
    Public Property MNGarbeiten As String = ""
    Public Property MNGarchiviert As String = ""
    Public Property MNGbeschreibung As String = ""
    Public Property MNGbesicht As Boolean
    Public Property MNGeinheitennr As String = ""
    Public Property MNGerda As Date
    Public Property MNGerledigt As Boolean
    Public Property MNGeruser As String = ""
    Public Property MNGfa7 As String = ""
    Public Property MNGfaellig As Date
    Public Property MNGfaellig1 As Date
    Public Property MNGfd1 As Date
    Public Property MNGfd2 As Date
    Public Property MNGfd3 As Date
    Public Property MNGfd4 As Date
    Public Property MNGfd5 As Date
    Public Property MNGfd6 As Date
    Public Property MNGfd7 As Date
    Public Property MNGfd8 As Date
    Public Property MNGfestgest_am As Date
    Public Property MNGfestgest_von As String = ""
    Public Property MNGformblatt As Long
    Public Property MNGfr1 As Date
    Public Property MNGfr2 As Date
    Public Property MNGfu1 As String = ""
    Public Property MNGfu2 As String = ""
    Public Property MNGfu3 As String = ""
    Public Property MNGfu4 As String = ""
    Public Property MNGfu5 As String = ""
    Public Property MNGfu6 As String = ""
    Public Property MNGfu7 As String = ""
    Public Property MNGfu8 As String = ""
    Public Property MNGgemeldet_am As Date
    Public Property MNGgemeldet_von As String = ""
    Public Property MNGgeschoss As String = ""
    Public Property MNGgewerknr As String = ""
    Public Property MNGgewgruppe As String = ""
    Public Property MNGgfnrpos As Long
    Public Property MNGgfnummer As Long
    Public Property MNGgutachten As Boolean
    Public Property MNGgwl As Date
    ''' <summary>
    ''' MNGid is the only key column (cSchlüssel) and the value stored in MAENGEL_AD.MNAid,
    ''' DOK_MNG.DMGmngid and ER_VERR.ERWmangelid.
    ''' </summary>
    Public Property MNGid As Long
    Public Property MNGkdbrief As Boolean
    Public Property MNGkurztext As String = ""
    Public Property MNGlage As String = ""
    Public Property MNGloek As String = ""
    Public Property MNGmailto As String = ""
    Public Property MNGmangelart As String = ""
    Public Property MNGprojektnr As Long
    Public Property MNGraum As String = ""
    Public Property MNGschaden As Decimal
    Public Property MNGversnr As String = ""
    Public Property MNGvsabger As Boolean
    Public Property MNGvsan As String = ""
    Public Property MNGvsdat As Date
    Public Property MNGvserst As Decimal
    Public Property MNGvserstam As Date
    Public Property MNGvsfall As Boolean
    Public Property MNGvsfreidat As Date
    Public Property MNGvsfreivon As String = ""
    Public Property MNGvssbh As Decimal
    Public Property MNGvstext As String = ""
    Public Property MNGvszust As String = ""
    Public Property MNGweitere As String = ""
    Public Property MNGweiterl_am As Date
    Public Property MNGweiterl_an As String = ""
    Public Property MNGweiterv As String = ""
    Public Property MNGwvnr As Long
    Public Property MNGzustaendig As String = ""
    Public Property MNGzustbereich As String = ""

    ' ADRESSE ist der Unternehmer (Suche "ADRESSE.ADsube like ..."), AD1sube dessen Name für die
    ' Sortierung; GEWERKE ist das Gewerk ohne Baulos.
    Friend Const cSelect As String = "SELECT MAENGEL.*, ADRESSE.ADsube AS _ADsubeU, ADRESSE.ADsube AS AD1sube, GEWbezeichnung AS _GEWbezeichnung, PJname AS _PJname, PJkurzzeichen AS _PJkurzzeichen, PJbereich AS _PJbereich, " &
        "(SELECT ADsube FROM ADRESSE A WHERE A.ADadnr = MNGadnr) AS _ADsubeKO, (SELECT ADsube FROM ADRESSE A WHERE A.ADadnr = MNGadnrEH) AS _ADsubeK1, " &
        "(SELECT ADsube FROM ADRESSE A WHERE A.ADadnr = MNGadnr2EH) AS _ADsubeK2, (SELECT ADsube FROM ADRESSE A WHERE A.ADadnr = MNGadnrERL) AS _ADsubeN, " &
        "(SELECT SUM(ERWnetto) FROM ER_VERR WHERE ERWmangelid = MNGid AND ERWabgerechnet = '0') AS _REoffen, (SELECT COUNT(*) FROM DOK_MNG WHERE DMGmngid = MNGid) AS _Docs " &
        "FROM ((MAENGEL LEFT JOIN ADRESSE ON ADRESSE.ADadnr = MNGadnrWV) LEFT JOIN PROJEKT ON PJprojektnr = MNGprojektnr) " &
        "LEFT JOIN GEWERKE ON GEWprojektnr = MNGprojektnr AND GEWbaulos = '' AND GEWgewgruppe = MNGgewgruppe AND GEWgewerknr = MNGgewerknr"
    ''' <summary>
    ''' Key column passed to every Ändern call of this class, so each update targets the one row
    ''' with the object's MNGid.
    ''' </summary>
    Private Shared ReadOnly cSchlüssel() As String = {"MNGid"}

    ''' <summary>
    ''' Reads by the given number, not by Me; the LEFT JOINs in cSelect keep a defect that has no
    ''' contractor, project or matching trade.
    ''' </summary>
    Public Function Read_MAENGEL(ByVal nMNGid As Long) As MAENGEL
        ' KDB.Abfrage cuts the leading "SELECT " off cSelect and inserts an empty limit, giving
        ' "SELECT  MAENGEL.*, ... WHERE MNGid = ?" with nMNGid as the single parameter.
        Return LesenEins(Of MAENGEL)(gCnn, KDB.Abfrage(cSelect, "", "WHERE MNGid = ?"), "MAENGEL", nMNGid)
    End Function

    Public Function Insert_MAENGEL(ByVal nMAENGEL As MAENGEL) As Boolean
        ' The creation stamp is set on the caller's object, which keeps it afterwards; Leerwerte
        ' then turns every Nothing string property into "".
        nMAENGEL.MNGeruser = gWinUser
        nMAENGEL.MNGerda = Now
        Return Einfügen(gCnn, "MAENGEL", KDB.Leerwerte(nMAENGEL))
    End Function

    Public Function Update_MAENGEL(ByVal nMAENGEL As MAENGEL) As Boolean
        nMAENGEL.MNGaeuser = gWinUser
        nMAENGEL.MNGaeda = Now
        ' KDB.Ohne takes all MAENGEL columns except MNGeruser and MNGerda (case-insensitive), so
        ' the creation stamp from Insert_MAENGEL is kept while the change stamp set above is
        ' written.
        Return Ändern(gCnn, "MAENGEL", KDB.Leerwerte(nMAENGEL), cSchlüssel, KDB.Ohne(gCnn, "MAENGEL", "MNGeruser", "MNGerda"))
    End Function

    Public Function Update_MAENGEL_formblatt(ByVal nMAENGEL As MAENGEL) As Boolean
        ' Writes only MNGformblatt, without change stamp and without Leerwerte; the single column
        ' is a Long.
        Return Ändern(gCnn, "MAENGEL", nMAENGEL, cSchlüssel, {"MNGformblatt"})
    End Function

    Public Function Update_MAENGEL_GF(ByVal nMAENGEL As MAENGEL) As Boolean
        ' Writes only MNGgfnummer and MNGgfnrpos, again without change stamp or Leerwerte.
        Return Ändern(gCnn, "MAENGEL", nMAENGEL, cSchlüssel, {"MNGgfnummer", "MNGgfnrpos"})
    End Function

    ''' <summary>
    ''' Vermerkt, dass die Erledigt-Meldung verschickt ist (Zeitpunkt und Benutzer, wenn noch leer).
    ''' </summary>
    Public Function Update_MAENGEL_mailto(ByVal nMAENGEL As MAENGEL) As Boolean
        ' Only an empty value is replaced, so repeated calls keep the first stamp; the text is the
        ' current time as dd.MM.yyyy HH:mm, a space and gWinUser, and it also stays on the passed
        ' object.
        If String.IsNullOrEmpty(nMAENGEL.MNGmailto) Then nMAENGEL.MNGmailto = Format(Now, "dd.MM.yyyy HH:mm") & " " & gWinUser
        Return Ändern(gCnn, "MAENGEL", nMAENGEL, cSchlüssel, {"MNGmailto"})
    End Function

    ''' <summary>
    ''' Bearbeitungsschritte des Mangels (Daten, Benutzer und Fristen der Meldungen, Zuständigkeit,
    ''' Abnahme, Gewährleistung, Status).
    ''' </summary>
    Public Function Update_MAENGEL_md(ByVal nMAENGEL As MAENGEL) As Boolean
        ' The stamp must be set before Ändern because MNGaeuser and MNGaeda are in the column list
        ' below; unlisted columns such as MNGbeschreibung keep their stored values.
        nMAENGEL.MNGaeuser = gWinUser
        nMAENGEL.MNGaeda = Now
        Return Ändern(gCnn, "MAENGEL", KDB.Leerwerte(nMAENGEL), cSchlüssel, {"MNGfd1", "MNGfd2", "MNGfd3", "MNGfd4", "MNGfd5", "MNGfd6", "MNGfd7", "MNGfd8",
            "MNGfu1", "MNGfu2", "MNGfu3", "MNGfu4", "MNGfu5", "MNGfu6", "MNGfu7", "MNGfu8", "MNGfr1", "MNGfr2", "MNGfa7", "MNGzustbereich",
            "MNGabnahmedatum", "MNGabnahme_von", "MNGerledigt", "MNGgwl", "MNGarchiviert", "MNGaeuser", "MNGaeda"})
    End Function

    Public Function Update_MAENGEL_Status(ByVal nMAENGEL As MAENGEL) As Boolean
        nMAENGEL.MNGaeuser = gWinUser
        nMAENGEL.MNGaeda = Now
        ' Writes MNGarchiviert plus the change stamp; every other column keeps its stored value.
        Return Ändern(gCnn, "MAENGEL", KDB.Leerwerte(nMAENGEL), cSchlüssel, {"MNGarchiviert", "MNGaeuser", "MNGaeda"})
    End Function

    ''' <summary>
    ''' Löscht den Mangel mit seinen weiteren Unternehmern.
    ''' </summary>
    Public Function Delete_MAENGEL(ByVal nMAENGEL As MAENGEL) As Boolean
        ' The defect row goes first; if Ausführen returns False the method stops there and
        ' MAENGEL_AD is left as it is, otherwise the result is that of deleting every MAENGEL_AD
        ' row whose MNAid equals the MNGid.
        If Not Ausführen(gCnn, "DELETE FROM MAENGEL WHERE MNGid = ?", "MAENGEL", nMAENGEL.MNGid) Then Return False
        Return Ausführen(gCnn, "DELETE FROM MAENGEL_AD WHERE MNAid = ?", "MAENGEL_AD", nMAENGEL.MNGid)
    End Function
End Class

Public Class MAENGELListe
    Private mListe As New List(Of MAENGEL)

    Public Function Load_MAENGEL_Liste(ByVal nLimit As String, ByVal nWhere As String) As Boolean
        ' Replaces the whole list and always returns True. Example: nLimit "TOP 20" and nWhere
        ' "WHERE MNGprojektnr = 5 ORDER BY AD1sube" give "SELECT TOP 20 MAENGEL.*, ... WHERE
        ' MNGprojektnr = 5 ORDER BY AD1sube"; nWhere must bring its own WHERE.
        mListe = Lesen(Of MAENGEL)(gCnn, KDB.Abfrage(MAENGEL.cSelect, nLimit, nWhere), "MAENGEL")
        Return True
    End Function

    Public ReadOnly Property Count_MAENGEL As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_MAENGEL(ByVal i As Long) As MAENGEL
        ' The index counts from 1: with three loaded defects i = 1 to 3 return entries 0 to 2,
        ' while 0, 4 or a negative value return Nothing.
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Kontakte eines Mangels für Mails: aAD der Kunde (Empfänger der Erledigt-Meldung, sonst der erste
''' Käufer) mit EmailTo, EmailCc der zweite Käufer, aADu der Unternehmer mit EmailWV.
''' </summary>
Public Class Mangel_Kontakt
    ''' <summary>
    ''' Set once in the constructor through the backing fields _aAD and _aADu; the three mail texts
    ''' start as "" and are never Nothing after construction.
    ''' </summary>
    Public ReadOnly Property aAD As Adresse_aufbereitet
    Public ReadOnly Property aADu As Adresse_aufbereitet
    Public ReadOnly Property EmailTo As String = ""
    Public ReadOnly Property EmailCc As String = ""
    Public ReadOnly Property EmailWV As String = ""

    Public Sub New(ByVal nMAENGEL As MAENGEL)
        ' Example: MNGadnrERL = 0 and MNGadnrEH = 812 read address 812; any positive MNGadnrERL
        ' takes precedence over MNGadnrEH.
        _aAD = New Adresse_aufbereitet(If(nMAENGEL.MNGadnrERL > 0, nMAENGEL.MNGadnrERL, nMAENGEL.MNGadnrEH), "P", False, True)
        _aADu = New Adresse_aufbereitet(nMAENGEL.MNGadnrWV, "F", False, True)
        ' If(x, "") turns a Nothing mail address into "", so EmailTo is never Nothing.
        _EmailTo = If(_aAD.aaEmail, "")
        If nMAENGEL.MNGadnr2EH > 0 Then
            Dim k2 As New Adresse_aufbereitet(nMAENGEL.MNGadnr2EH, "P", False, True)
            ' A second buyer whose mail equals EmailTo gets no copy; VB string comparison treats
            ' Nothing like "", so a missing second address next to an empty EmailTo also leaves
            ' EmailCc at "".
            If k2.aaEmail <> _EmailTo Then _EmailCc = If(k2.aaEmail, "")
        End If
        _EmailWV = If(_aADu.aaEmail, "")
    End Sub
End Class
