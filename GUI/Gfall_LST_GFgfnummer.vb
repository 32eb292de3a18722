Imports GBO
Imports VELLENIA.syKonstanten

''' <summary>
''' Die Geschäftsfälle eines Projekts (Projekt 0: aller Projekte) ab einem Datum: Suche in
''' Bezeichnung und Empfängern. Jede gewählte Zeile meldet Gfall_LST_GFgfnummer_Click und
''' Gfall_LST_GFgfnummer_Activated (GFALL_Args); Doppelklick und Ändern öffnen den Fall.
''' </summary>
Public Class Gfall_LST_GFgfnummer
    Inherits Liste_Basis

    Public Event Gfall_LST_GFgfnummer_Click As Gfall_LST_GFgfnummer_EventHandler
    Public Event Gfall_LST_GFgfnummer_Activated As Gfall_LST_GFgfnummer_EventHandler
    Private lDatum As Date
    Private lProjektnr As Long
    Private lKategorie As String = ""

    ''' <summary>
    ''' Stores date, project and category for Laden, fills the search box and loads; with rights "0"
    ''' nothing is stored or loaded, so the list keeps what it showed before.
    ''' </summary>
    Public Sub Gfall_LST_GFgfnummer_show(ByVal nDatum As Date, ByVal nProjektnr As Long, ByVal nSuche As String, ByVal nKategorie As String)
        gSec = A_BO.GetSecurity(gWinUser, "GFALL")
        If gSec = "0" Then Exit Sub
        lDatum = nDatum
        lProjektnr = nProjektnr
        ' Nothing becomes "", which Laden reads as no category filter.
        lKategorie = If(nKategorie, "")
        txtSUBE.Text = If(nSuche, "")
        Liste_laden()
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' The ? parameters are bound by position, in the order listed below. Project 0 and an
        ' empty category each switch their filter off, and deleted cases (GFloek '*') are left
        ' out. The search pattern matches either the description or a GFVsort value of any
        ' distribution entry of the case. lDatum.Date drops the time, so cases from the whole
        ' start day are included; the newest come first, and ties go by number descending.
        Return Abfrage("SELECT G.GFgfnummer AS Nr, G.GFdatum AS Datum, G.GFbezeichnung AS Bezeichnung, G.GFprojektnr AS Projekt," &
                       " G.GFeinheitennr AS Einheit, G.GFkategorie AS Kategorie, G.GFstatus AS Status, G.GFfiletype AS Typ, G.GFeruser AS Benutzer" &
                       " FROM GFALL G WHERE (G.GFloek IS NULL OR G.GFloek <> '*') AND G.GFdatum >= ? AND (? = 0 OR G.GFprojektnr = ?)" &
                       " AND (? = '' OR G.GFkategorie = ?) AND (G.GFbezeichnung LIKE ? OR EXISTS (SELECT * FROM GFALL_VTL V" &
                       " WHERE V.GFVgfnummer = G.GFgfnummer AND V.GFVsort LIKE ?)) ORDER BY G.GFdatum DESC, G.GFgfnummer DESC",
                       lDatum.Date, lProjektnr, lProjektnr, lKategorie, lKategorie, Muster(nSuche), Muster(nSuche))
    End Function

    Protected Overrides Sub Zeile_aktiviert(ByVal nRow As DataRow)
        ' The case is read again by its number, so a case that no longer exists raises no event.
        Dim oGF As GFALL = New GFALL().Read_GFALL(CLng(nRow("Nr")))
        If oGF Is Nothing Then Exit Sub
        RaiseEvent Gfall_LST_GFgfnummer_Click(Me, New GFALL_Args(oGF))
        RaiseEvent Gfall_LST_GFgfnummer_Activated(Me, New GFALL_Args(oGF))
    End Sub

    ''' <summary>Ein neuer Fall wird zuerst angelegt; bricht der Benutzer ab, wird er wieder gelöscht.</summary>
    Protected Overrides Sub Neu()
        Dim gf As New GFALL
        gf.GFgfnummer = A_BO.GetNewRecordID("GF")
        ' The new case takes the list's project, so when the list shows project 0 the case gets
        ' project 0.
        gf.GFprojektnr = lProjektnr
        gf.Insert_GFALL(gf)
        Fall_zeigen(gf.GFgfnummer, "   Neuanlage")
        If gCmdRC = "exit" Then A_BO.Geschäftsfall_löschen(gf.GFgfnummer, 0)
        Liste_laden("Nr", gf.GFgfnummer)
    End Sub

    Protected Overrides Sub Ändern(ByVal nRow As DataRow)
        ' Rights "1" only changes the title; the same detail dialog opens.
        Fall_zeigen(CLng(nRow("Nr")), If(gSec = "1", "   Anzeige", "   Ändern"))
        If gCmdRC = "ok" Then Liste_laden("Nr", nRow("Nr"))
    End Sub

    Private Sub Fall_zeigen(ByVal nGFgfnummer As Long, ByVal nTitel As String)
        Dim frm As New FormWindow
        Dim dtl As New GFALL_DTL
        dtl.GFALL_DTL_show("", New GFALL_Args(New GFALL().Read_GFALL(nGFgfnummer)), True)
        frm.Controls.Add(dtl)
        frm.Text = nTitel
        frm.ShowDialog()
        frm.Dispose()
        ' The document named in the detail control is opened for viewing only after the window has
        ' been closed and disposed.
        If dtl.GFdokument <> "" Then VELLENIA.syFunktionen.P_OpenFile(dtl.GFdokument, "VIEW")
    End Sub

    Protected Overrides Sub Löschen(ByVal nRow As DataRow)
        ' Deletes without a confirmation prompt in this code, then reloads with no row key.
        A_BO.Geschäftsfall_löschen(CLng(nRow("Nr")), 0)
        Liste_laden()
    End Sub
End Class
