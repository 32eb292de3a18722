Imports OleDb
Imports VELLENIA.syKonstanten

''' <summary>
''' Dokumentablage (Tabelle MIVILOR): ein abgelegtes Dokument je STstoreid; STfilename ist der
''' Pfad unter gFilePath. Die Verknüpfungen zu Projekt, Einheit, Verträgen, Rechnungen, Mängeln und
''' Geschäftsfällen stehen in den Tabellen DOK_xx.
''' </summary>
Public Class MIVILOR
    ''' <summary>
    ''' Key for every read, update and delete in this class and the value that the DOK_xx tables
    ''' keep in their storeid columns.
    ''' </summary>
    Public Property STstoreid As Long
    Public Property SThnr As Long
    Public Property STtitel As String = ""
    Public Property STdescription As String = ""
    Public Property STdatum As Date
    Public Property STfilename As String = ""
    Public Property STfileorig As String = ""
    Public Property STfilesize As Long
    Public Property STfiletype As String = ""
    Public Property STflrid As Long
    Public Property STklasse As String = ""
    Public Property SThash As String = ""
    Public Property STfreiusr As String = ""
    Public Property STfreidat As Date
    Public Property STcheckout As Integer
    Public Property STcloud As Integer
    Public Property STinaktiv As Integer
    Public Property STweb As Boolean
    Public Property STstoremode As String = ""
    Public Property STrevision As Long
    Public Property STprev As Long
    Public Property STnext As Long
    Public Property STloek As String = ""
    Public Property STeruser As String = ""
    Public Property STerda As Date
    Public Property STaeuser As String = ""
    Public Property STaeda As Date

    ''' <summary>
    ''' Reads every column of one entry; the method uses only the given number, not Me.
    ''' </summary>
    Public Function Read_MIVILOR(ByVal nSTstoreid As Long) As MIVILOR
        Return LesenEins(Of MIVILOR)(gCnn, "SELECT * FROM MIVILOR WHERE STstoreid = ?", "MIVILOR", nSTstoreid)
    End Function

    Public Function Insert_MIVILOR(ByVal nMIVILOR As MIVILOR) As Boolean
        ' The creation stamp is set on the passed object before it is handed to AdNeu.
        nMIVILOR.STeruser = gWinUser
        nMIVILOR.STerda = Now
        Return AdNeu(gCnn, "MIVILOR", nMIVILOR)
    End Function

    Public Function Update_MIVILOR(ByVal nMIVILOR As MIVILOR) As Boolean
        ' The change stamp is set first, then AdSchreiben writes with STstoreid as the key column.
        nMIVILOR.STaeuser = gWinUser
        nMIVILOR.STaeda = Now
        Return AdSchreiben(gCnn, "MIVILOR", nMIVILOR, {"STstoreid"})
    End Function

    ''' <summary>
    ''' Schreibt nur die Cloud-Freigabe (Kennzeichen, Benutzer, Datum).
    ''' </summary>
    Public Function Update_MIVILOR_Cloud(ByVal nMIVILOR As MIVILOR) As Boolean
        ' OleDb parameters are positional, so the six values follow the order of the ? marks, with
        ' STstoreid last for the WHERE. A Nothing STfreiusr is sent as "". The change stamp goes
        ' straight into the statement and is not copied to nMIVILOR, so the object's STaeuser and
        ' STaeda keep their old values.
        Return Ausführen(gCnn, "UPDATE MIVILOR SET STcloud = ?, STfreiusr = ?, STfreidat = ?, STaeuser = ?, STaeda = ? WHERE STstoreid = ?", "MIVILOR",
                         nMIVILOR.STcloud, If(nMIVILOR.STfreiusr, ""), nMIVILOR.STfreidat, gWinUser, Now, nMIVILOR.STstoreid)
    End Function

    ''' <summary>
    ''' Schreibt nur das Web-Kennzeichen (Dokument im Portal).
    ''' </summary>
    Public Function Update_MIVILOR_Web(ByVal nMIVILOR As MIVILOR) As Boolean
        ' Same pattern as Update_MIVILOR_Cloud: three values in the order of the SET list, then
        ' the key; here too the stamp is not stored on the object.
        Return Ausführen(gCnn, "UPDATE MIVILOR SET STweb = ?, STaeuser = ?, STaeda = ? WHERE STstoreid = ?", "MIVILOR",
                         nMIVILOR.STweb, gWinUser, Now, nMIVILOR.STstoreid)
    End Function

    ''' <summary>
    ''' Löscht den Eintrag (die Datei bleibt; A_BO.miviLor_löschen löscht beides).
    ''' </summary>
    Public Function Delete_MIVILOR(ByVal nMIVILOR As MIVILOR) As Boolean
        ' Only the MIVILOR row is removed; rows in the DOK_xx tables that point to this STstoreid
        ' are not touched by this method.
        Return Ausführen(gCnn, "DELETE FROM MIVILOR WHERE STstoreid = ?", "MIVILOR", nMIVILOR.STstoreid)
    End Function

    ''' <summary>
    ''' Eine Kopie der Felder (Stand vor einer Änderung).
    ''' </summary>
    Public Function Clone() As MIVILOR
        ' MemberwiseClone copies each field; as every property is a value type or an immutable
        ' String, later edits of the original do not show in the copy.
        Return DirectCast(MemberwiseClone(), MIVILOR)
    End Function

    Public Shared Function GetF_STfilename(ByVal nSTstoreid As Long) As String
        ' An AdWert result of Nothing gives "", so callers always get a String.
        Dim o As Object = AdWert(gCnn, "SELECT STfilename FROM MIVILOR WHERE STstoreid = ?", "MIVILOR", nSTstoreid)
        If o Is Nothing Then Return ""
        Return CStr(o)
    End Function

    ''' <summary>
    ''' Verknüpfungstabelle und Spalte der Ablagenummer je Art ("XX": keine).
    ''' </summary>
    Friend Shared Function Verknüpfung(ByVal nArt As String) As String()
        ' Trim and UCase make the code match regardless of case and spaces, so " mng " selects
        ' DOK_MNG; MG/MNG, TOP/ET and GW/GEW are pairs of codes for one table each.
        Select Case UCase(Trim(nArt))
            Case "GF" : Return {"DOK_GF", "DGFstoreid"}
            Case "KV" : Return {"DOK_KV", "DVKstoreid"}
            Case "AR" : Return {"DOK_AR", "DARstoreid"}
            Case "MG", "MNG" : Return {"DOK_MNG", "DMGstoreid"}
            Case "MV" : Return {"DOK_MV", "DMVstoreid"}
            Case "WV" : Return {"DOK_WV", "DWVstoreid"}
            Case "PJ" : Return {"DOK_PJ", "DPJstoreid"}
            Case "TOP", "ET" : Return {"DOK_TOP", "DTOstoreid"}
            Case "AD" : Return {"DOK_AD", "DADstoreid"}
            Case "GW", "GEW" : Return {"DOK_GEW", "DGWstoreid"}
        End Select
        ' Every other code, XX included, ends here with Nothing, which Load_MIVILOR_Liste reads as
        ' no join.
        Return Nothing
    End Function
End Class

Public Class MIVILORListe
    Private mListe As New List(Of MIVILOR)

    ''' <summary>
    ''' Dokumente einer Verknüpfungsart (GF, KV, AR, MG, MV, WV, ...; XX = alle) zum WHERE-Text, der
    ''' die Spalten der Verknüpfungstabelle nennen darf.
    ''' </summary>
    Public Sub Load_MIVILOR_Liste(ByVal nArt As String, ByVal nLimit As String, ByVal nWhere As String)
        ' Verknüpfung decides whether the FROM part gets a join; with Nothing the plain MIVILOR
        ' table is read.
        Dim v() As String = MIVILOR.Verknüpfung(nArt)
        Dim von As String = "MIVILOR"
        ' Example: nArt "MG" gives "MIVILOR INNER JOIN DOK_MNG ON DOK_MNG.DMGstoreid =
        ' MIVILOR.STstoreid"; the INNER JOIN leaves out documents without a DOK_MNG row and
        ' returns a document once for each of its link rows.
        If v IsNot Nothing Then von = "MIVILOR INNER JOIN " & v(0) & " ON " & v(0) & "." & v(1) & " = MIVILOR.STstoreid"
        ' Only MIVILOR.* is selected, so link-table columns can filter in nWhere but are not read
        ' into the objects; nLimit is "" or "TOP n" and nWhere carries its own WHERE.
        mListe = Lesen(Of MIVILOR)(gCnn, "SELECT " & nLimit & " MIVILOR.* FROM " & von & " " & nWhere, "MIVILOR")
    End Sub

    ''' <summary>
    ''' Wie Load_MIVILOR_Liste mit dem Vertrag dazu ("KV": der WHERE-Text darf KVERTRAG-Spalten nennen).
    ''' </summary>
    Public Sub Load_MIVILOR_Liste_zusatz(ByVal nArt As String, ByVal nLimit As String, ByVal nWhere As String)
        ' Every code other than KV, after Trim and UCase, goes to the plain load, so the extra
        ' KVERTRAG join exists only for KV.
        If UCase(Trim(nArt)) <> "KV" Then
            Load_MIVILOR_Liste(nArt, nLimit, nWhere)
            Exit Sub
        End If
        ' The parentheses group the first join so the second one to KVERTRAG can follow it; the
        ' contract is matched through DOK_KV.DVKvertragsnr = KVERTRAG.KVKvertragsnr.
        mListe = Lesen(Of MIVILOR)(gCnn, "SELECT " & nLimit & " MIVILOR.* FROM (MIVILOR INNER JOIN DOK_KV ON DOK_KV.DVKstoreid = MIVILOR.STstoreid)" &
                                   " INNER JOIN KVERTRAG ON KVERTRAG.KVKvertragsnr = DOK_KV.DVKvertragsnr " & nWhere, "MIVILOR")
    End Sub

    Public ReadOnly Property Count_MIVILOR As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_MIVILOR(ByVal i As Long) As MIVILOR
        ' i counts from 1: i = 1 returns mListe(0) and i = Count_MIVILOR the last entry.
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Gemeinsamer Teil der Dokument-Verknüpfungen DOK_xx: die Felder des Dokuments (_ST...) aus
''' MIVILOR und das Laden zum WHERE-Text (der MIVILOR-Spalten nennen darf).
''' </summary>
Public MustInherit Class DOK_Basis
    ''' <summary>
    ''' These _ST properties are filled from the aliases in Felder; Read_DOK_KV and Read_DOK_MNG
    ''' select only their own table, so there they keep "" and False.
    ''' </summary>
    Public Property _STtitel As String = ""
    Public Property _STdescription As String = ""
    Public Property _STfilename As String = ""
    Public Property _STfiletype As String = ""
    Public Property _STklasse As String = ""
    Public Property _SThash As String = ""
    Public Property _STweb As Boolean

    ''' <summary>
    ''' Starts with a comma so it can follow "Table.*" directly; each alias matches a property name
    ''' above.
    ''' </summary>
    Friend Const Felder As String = ", MIVILOR.STtitel AS _STtitel, MIVILOR.STdescription AS _STdescription, MIVILOR.STfilename AS _STfilename" &
        ", MIVILOR.STfiletype AS _STfiletype, MIVILOR.STklasse AS _STklasse, MIVILOR.SThash AS _SThash, MIVILOR.STweb AS _STweb"

    Friend Shared Function Laden(Of T As {DOK_Basis, New})(ByVal nTabelle As String, ByVal nSpalte As String, ByVal nLimit As String, ByVal nWhere As String) As List(Of T)
        ' Example: Laden(Of DOK_GF)("DOK_GF", "DGFstoreid", "", "WHERE DGFgfnummer = 7") selects
        ' DOK_GF.* plus Felder FROM DOK_GF LEFT JOIN MIVILOR ON MIVILOR.STstoreid =
        ' DOK_GF.DGFstoreid; the LEFT JOIN keeps link rows whose document is not in MIVILOR.
        Return Lesen(Of T)(gCnn, "SELECT " & nLimit & " " & nTabelle & ".*" & Felder & " FROM " & nTabelle &
                           " LEFT JOIN MIVILOR ON MIVILOR.STstoreid = " & nTabelle & "." & nSpalte & " " & nWhere, nTabelle)
    End Function
End Class

''' <summary>
''' Dokument einer Einheit (Tabelle DOK_TOP).
''' </summary>
Public Class DOK_TOP
    Inherits DOK_Basis
    ''' <summary>
    ''' DTOprojektnr, DTOeinheitennr and DTOstoreid together identify a row; Read_DOK_TOP and
    ''' Delete_DOK_TOP match all three.
    ''' </summary>
    Public Property DTOprojektnr As Long
    Public Property DTOeinheitennr As String = ""
    Public Property DTOstoreid As Long
    Public Property DTOaeuser As String = ""
    Public Property DTOaeda As Date

    Public Function Read_DOK_TOP(ByVal nProjektnr As Long, ByVal nEinheitennr As String, ByVal nStoreid As Long) As DOK_TOP
        ' Same query shape as DOK_Basis.Laden, but with the three key values as parameters in the
        ' order of the ? marks.
        Return LesenEins(Of DOK_TOP)(gCnn, "SELECT DOK_TOP.*" & Felder & " FROM DOK_TOP LEFT JOIN MIVILOR ON MIVILOR.STstoreid = DOK_TOP.DTOstoreid" &
                                     " WHERE DTOprojektnr = ? AND DTOeinheitennr = ? AND DTOstoreid = ?", "DOK_TOP", nProjektnr, nEinheitennr, nStoreid)
    End Function

    Public Function Insert_DOK_TOP(ByVal nDOK_TOP As DOK_TOP) As Boolean
        ' Among the DOK_xx classes here only DOK_TOP has a change stamp; it is set on the passed
        ' object before AdNeu.
        nDOK_TOP.DTOaeuser = gWinUser
        nDOK_TOP.DTOaeda = Now
        Return AdNeu(gCnn, "DOK_TOP", nDOK_TOP)
    End Function

    Public Function Delete_DOK_TOP(ByVal nDOK_TOP As DOK_TOP) As Boolean
        ' The three values follow the order of the ? marks, so the row must match project, unit
        ' and document.
        Return Ausführen(gCnn, "DELETE FROM DOK_TOP WHERE DTOprojektnr = ? AND DTOeinheitennr = ? AND DTOstoreid = ?", "DOK_TOP",
                         nDOK_TOP.DTOprojektnr, nDOK_TOP.DTOeinheitennr, nDOK_TOP.DTOstoreid)
    End Function
End Class

Public Class DOK_TOPListe
    Private mListe As New List(Of DOK_TOP)

    ''' <summary>
    ''' Dokumente der Einheiten zum WHERE-Text (das dritte Argument hat keine Wirkung).
    ''' </summary>
    Public Sub Load_DOK_TOP_Liste(ByVal nLimit As String, ByVal nWhere As String, Optional ByVal nOhneWirkung As Boolean = False)
        ' Replaces the list with the rows for nWhere; nLimit is "" or "TOP n".
        mListe = DOK_Basis.Laden(Of DOK_TOP)("DOK_TOP", "DTOstoreid", nLimit, nWhere)
    End Sub

    Public ReadOnly Property Count_DOK_TOP As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_DOK_TOP(ByVal i As Long) As DOK_TOP
        ' i counts from 1, as in MIVILORListe.
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Dokument eines Projekts (Tabelle DOK_PJ).
''' </summary>
Public Class DOK_PJ
    Inherits DOK_Basis
    ''' <summary>
    ''' A project document row is the pair DPJprojektnr and DPJstoreid, the two values Read_DOK_PJ
    ''' matches.
    ''' </summary>
    Public Property DPJprojektnr As Long
    Public Property DPJstoreid As Long

    Public Function Read_DOK_PJ(ByVal nProjektnr As Long, ByVal nStoreid As Long) As DOK_PJ
        Return LesenEins(Of DOK_PJ)(gCnn, "SELECT DOK_PJ.*" & Felder & " FROM DOK_PJ LEFT JOIN MIVILOR ON MIVILOR.STstoreid = DOK_PJ.DPJstoreid" &
                                    " WHERE DPJprojektnr = ? AND DPJstoreid = ?", "DOK_PJ", nProjektnr, nStoreid)
    End Function

    Public Function Insert_DOK_PJ(ByVal nDOK_PJ As DOK_PJ) As Boolean
        ' Plain AdNeu without stamps; DOK_PJ has no user or time properties.
        Return AdNeu(gCnn, "DOK_PJ", nDOK_PJ)
    End Function
End Class

Public Class DOK_PJListe
    Private mListe As New List(Of DOK_PJ)

    ''' <summary>
    ''' Dokumente der Projekte zum WHERE-Text (das dritte Argument hat keine Wirkung).
    ''' </summary>
    Public Sub Load_DOK_PJ_Liste(ByVal nLimit As String, ByVal nWhere As String, Optional ByVal nOhneWirkung As Boolean = False)
        mListe = DOK_Basis.Laden(Of DOK_PJ)("DOK_PJ", "DPJstoreid", nLimit, nWhere)
    End Sub

    Public ReadOnly Property Count_DOK_PJ As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_DOK_PJ(ByVal i As Long) As DOK_PJ
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Anlage eines Kaufvertrags (Tabelle DOK_KV).
''' </summary>
Public Class DOK_KV
    Inherits DOK_Basis
    ''' <summary>
    ''' DVKvertragsnr is matched to KVERTRAG.KVKvertragsnr in Load_MIVILOR_Liste_zusatz.
    ''' </summary>
    Public Property DVKvertragsnr As Long
    Public Property DVKstoreid As Long

    ''' <summary>
    ''' Die Verknüpfung eines Dokuments mit einem Kaufvertrag, Nothing wenn es keine gibt.
    ''' </summary>
    Public Function Read_DOK_KV(ByVal nStoreid As Long) As DOK_KV
        ' Finds the contract for a document by its STstoreid; only DOK_KV columns are read.
        Return LesenEins(Of DOK_KV)(gCnn, "SELECT * FROM DOK_KV WHERE DVKstoreid = ?", "DOK_KV", nStoreid)
    End Function
End Class

Public Class DOK_KVListe
    Private mListe As New List(Of DOK_KV)

    Public Sub Load_DOK_KV_Liste(ByVal nLimit As String, ByVal nWhere As String)
        mListe = DOK_Basis.Laden(Of DOK_KV)("DOK_KV", "DVKstoreid", nLimit, nWhere)
    End Sub

    Public ReadOnly Property Count_DOK_KV As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_DOK_KV(ByVal i As Long) As DOK_KV
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Dokument einer Ausgangsrechnung (Tabelle DOK_AR).
''' </summary>
Public Class DOK_AR
    Inherits DOK_Basis
    Public Property DARrechnungsnr As Long
    Public Property DARstoreid As Long

    Public Function Insert_DOK_AR(ByVal nDOK_AR As DOK_AR) As Boolean
        ' Plain AdNeu with the rechnungsnr/storeid pair, no stamps.
        Return AdNeu(gCnn, "DOK_AR", nDOK_AR)
    End Function
End Class

Public Class DOK_ARListe
    Private mListe As New List(Of DOK_AR)

    Public Sub Load_DOK_AR_Liste(ByVal nLimit As String, ByVal nWhere As String)
        mListe = DOK_Basis.Laden(Of DOK_AR)("DOK_AR", "DARstoreid", nLimit, nWhere)
    End Sub

    Public ReadOnly Property Count_DOK_AR As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_DOK_AR(ByVal i As Long) As DOK_AR
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Dokument (Foto) eines Mangels (Tabelle DOK_MNG).
''' </summary>
Public Class DOK_MNG
    Inherits DOK_Basis
    ''' <summary>
    ''' DMGmngid holds the defect's MNGid; MAENGEL.cSelect counts these rows for _Docs.
    ''' </summary>
    Public Property DMGmngid As Long
    Public Property DMGstoreid As Long

    ''' <summary>
    ''' Die Verknüpfung eines Dokuments mit einem Mangel, Nothing wenn es keine gibt.
    ''' </summary>
    Public Function Read_DOK_MNG(ByVal nStoreid As Long) As DOK_MNG
        ' Looks up the defect for a document by its STstoreid; only DOK_MNG columns are read.
        Return LesenEins(Of DOK_MNG)(gCnn, "SELECT * FROM DOK_MNG WHERE DMGstoreid = ?", "DOK_MNG", nStoreid)
    End Function
End Class

Public Class DOK_MNGListe
    Private mListe As New List(Of DOK_MNG)

    Public Sub Load_DOK_MNG_Liste(ByVal nLimit As String, ByVal nWhere As String)
        mListe = DOK_Basis.Laden(Of DOK_MNG)("DOK_MNG", "DMGstoreid", nLimit, nWhere)
    End Sub

    Public ReadOnly Property Count_DOK_MNG As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_DOK_MNG(ByVal i As Long) As DOK_MNG
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Weiteres Dokument eines Geschäftsfalls (Tabelle DOK_GF); das erste steht in GFALL.GFAstoreid.
''' </summary>
Public Class DOK_GF
    Inherits DOK_Basis
    Public Property DGFgfnummer As Long
    Public Property DGFstoreid As Long

    Public Function Insert_DOK_GF(ByVal nDOK_GF As DOK_GF) As Boolean
        Return AdNeu(gCnn, "DOK_GF", nDOK_GF)
    End Function

    Public Function Delete_DOK_GF(ByVal nDOK_GF As DOK_GF) As Boolean
        ' Both columns are matched, so only this document's link to this DGFgfnummer is removed
        ' and its other links stay.
        Return Ausführen(gCnn, "DELETE FROM DOK_GF WHERE DGFgfnummer = ? AND DGFstoreid = ?", "DOK_GF", nDOK_GF.DGFgfnummer, nDOK_GF.DGFstoreid)
    End Function
End Class

Public Class DOK_GFListe
    Private mListe As New List(Of DOK_GF)

    Public Sub Load_DOK_GF_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' Replaces the list with the link rows for nWhere, each with its MIVILOR fields.
        mListe = DOK_Basis.Laden(Of DOK_GF)("DOK_GF", "DGFstoreid", nLimit, nWhere)
    End Sub

    Public ReadOnly Property Count_DOK_GF As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_DOK_GF(ByVal i As Long) As DOK_GF
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Dokument eines Gewerks (Tabelle DOK_GEW).
''' </summary>
Public Class DOK_GEW
    Inherits DOK_Basis
    ''' <summary>
    ''' Rows are identified by project, baulos, gewgruppe, gewerknr and document; in this file
    ''' DOK_GEW is only read through DOK_GEWListe.
    ''' </summary>
    Public Property DGWprojektnr As Long
    Public Property DGWbaulos As String = ""
    Public Property DGWgewgruppe As String = ""
    Public Property DGWgewerknr As String = ""
    Public Property DGWstoreid As Long
End Class

Public Class DOK_GEWListe
    Private mListe As New List(Of DOK_GEW)

    Public Sub Load_DOK_GEW_Liste(ByVal nLimit As String, ByVal nWhere As String)
        mListe = DOK_Basis.Laden(Of DOK_GEW)("DOK_GEW", "DGWstoreid", nLimit, nWhere)
    End Sub

    Public ReadOnly Property Count_DOK_GEW As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_DOK_GEW(ByVal i As Long) As DOK_GEW
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Dokument eines Werkvertrags (Tabelle DOK_WV).
''' </summary>
Public Class DOK_WV
    Inherits DOK_Basis
    ''' <summary>
    ''' Like DOK_GEW, this class has no methods of its own and is filled only by DOK_WVListe.
    ''' </summary>
    Public Property DWVwvnr As Long
    Public Property DWVstoreid As Long
End Class

Public Class DOK_WVListe
    Private mListe As New List(Of DOK_WV)

    Public Sub Load_DOK_WV_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' Replaces the list; DWVstoreid is the column joined to MIVILOR.STstoreid.
        mListe = DOK_Basis.Laden(Of DOK_WV)("DOK_WV", "DWVstoreid", nLimit, nWhere)
    End Sub

    Public ReadOnly Property Count_DOK_WV As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_DOK_WV(ByVal i As Long) As DOK_WV
        Return mListe(i - 1)
    End Function
End Class
