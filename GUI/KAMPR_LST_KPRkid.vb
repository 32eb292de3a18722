Imports GBO
Imports VELLENIA.syKonstanten

''' <summary>
''' Die Anfragen einer Kampagne (Kampagne 0: aller Kampagnen) eines Projekts (0: aller Projekte) ab
''' einem Datum, ohne die erledigten, außer nErledigte: Suche in Name, Kontakt und Text. Neu,
''' Doppelklick und Ändern öffnen die Anfrage (KAMPR_DTL). Rechte wie dort: alles.
''' </summary>
Public Class KAMPR_LST_KPRkid
    Inherits Liste_Basis

    ''' <summary>
    ''' Campaign filter for Laden; 0 matches every campaign through the SQL test (? = 0 OR KPRkid =
    ''' ?).
    ''' </summary>
    Private lKPRkid As Long
    Private lProjektnr As Long
    ''' <summary>
    ''' When True, Laden passes 1, and the status test then lets done requests (KPRstatus '1')
    ''' through as well.
    ''' </summary>
    Private lErledigte As Boolean
    Private lDatum As Date

    Public Sub New()
        MyBase.New(New String() {"Neu", "Ändern", "Export", "Spalten", "Filter löschen", "Aktualisieren"})
    End Sub

    ''' <summary>
    ''' The filters must be stored in the fields before Liste_laden runs, because Laden reads them
    ''' from there.
    ''' </summary>
    Public Sub KAMPR_LST_KPRkid_show(ByVal nKPRkid As Long, ByVal nProjektnr As Long, ByVal nAnfang As String, ByVal nErledigte As Boolean, ByVal nDatum As Date)
        lKPRkid = nKPRkid
        lProjektnr = nProjektnr
        lErledigte = nErledigte
        lDatum = nDatum
        ' If turns a Nothing start text into an empty string.
        txtSUBE.Text = If(nAnfang, "")
        Liste_laden()
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' The placeholders are positional, so the argument list must follow their order, and each
        ' filter is passed twice. Rows without a date always pass the date test. Example: lKPRkid
        ' 0, lProjektnr 5 and lErledigte False list every campaign's open requests of project 5.
        Return Abfrage("SELECT KPRid AS Nr, KPRkid AS Kampagne, KPRdatum AS Datum, KPRtyp AS Typ, KPRherkunft AS Herkunft, KPRname AS Name," &
                       " KPRmailtel AS Kontakt, KPRtext AS Text, KPRprojektnr AS Projekt, KPRuser AS Benutzer, KPRstatus AS Erledigt FROM KAMPR" &
                       " WHERE (? = 0 OR KPRkid = ?) AND (? = 0 OR KPRprojektnr = ?) AND (? = 1 OR KPRstatus IS NULL OR KPRstatus <> '1')" &
                       " AND (KPRdatum IS NULL OR KPRdatum >= ?) AND (KPRname LIKE ? OR KPRmailtel LIKE ? OR KPRtext LIKE ?)" &
                       " ORDER BY KPRdatum DESC, KPRid DESC",
                       lKPRkid, lKPRkid, lProjektnr, lProjektnr, If(lErledigte, 1, 0), lDatum, Muster(nSuche), Muster(nSuche), Muster(nSuche))
    End Function

    Protected Overrides Sub Neu()
        Anfrage_zeigen(Nothing, "   Neuanlage")
    End Sub

    Protected Overrides Sub Ändern(ByVal nRow As DataRow)
        ' Reads the record by the row's Kampagne and Nr columns, which are the aliases Laden gives
        ' KPRkid and KPRid.
        Anfrage_zeigen(New KAMPR().Read_KAMPR(CLng(nRow("Kampagne")), CLng(nRow("Nr"))), "   Ändern")
    End Sub

    Private Sub Anfrage_zeigen(ByVal nKPR As KAMPR, ByVal nTitel As String)
        Dim frm As New FormWindow
        Dim dtl As New KAMPR_DTL
        dtl.KAMPR_DTL_show("", New KAMPR_Args(nKPR), lKPRkid)
        frm.Controls.Add(dtl)
        frm.Text = nTitel
        frm.ShowDialog()
        frm.Dispose()
        ' Reloads only after the detail set gCmdRC to "ok", passing the column Nr and the edited
        ' number. A new entry passes 0.
        If gCmdRC = "ok" Then Liste_laden("Nr", If(nKPR Is Nothing, 0, nKPR.KPRid))
    End Sub
End Class
