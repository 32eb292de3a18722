Imports GBO
Imports VELLENIA.syKonstanten

''' <summary>
''' Die Gruppen (Verteiler) der allgemeinen Hauptgruppen und des Projekts nProjektnr (Projekt 0:
''' aller Projekte): Suche in Gruppe und Bezeichnung. Jede gewählte Gruppe meldet
''' Gruppe_LST_GRPbezeichnung_Click (GRUPPE_Args); Neu, Doppelklick und Ändern öffnen GRUPPE_DTL.
''' </summary>
Public Class Gruppe_LST_GRPbezeichnung
    Inherits Liste_Basis

    Public Event Gruppe_LST_GRPbezeichnung_Click As Gruppe_LST_GRPbezeichnung_EventHandler
    Private lProjektnr As Long

    Public Sub Gruppe_LST_GRPbezeichnung_show(ByVal nProjektnr As Long, ByVal nAnfang As String)
        gSec = A_BO.GetSecurity(gWinUser, "GRUPPE")
        ' With rights "0" neither the project nor the search text is set, and no load happens.
        If gSec = "0" Then Exit Sub
        lProjektnr = nProjektnr
        txtSUBE.Text = If(nAnfang, "")
        Liste_laden()
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' The ? parameters are bound by position. Project 0 lists groups of every project; any
        ' other project lists its own groups together with the general groups of project 0. Groups
        ' marked '*' are left out, and the search matches the group code or the description.
        Return Abfrage("SELECT GRPhgruppe AS Hauptgruppe, GRPprojektnr AS Projekt, GRPgruppe AS Gruppe, GRPbezeichnung AS Bezeichnung, GRPart AS Art" &
                       " FROM GRUPPE WHERE (GRPloek IS NULL OR GRPloek <> '*') AND (? = 0 OR GRPprojektnr = 0 OR GRPprojektnr = ?)" &
                       " AND (GRPgruppe LIKE ? OR GRPbezeichnung LIKE ?) ORDER BY GRPhgruppe, GRPprojektnr, GRPgruppe",
                       lProjektnr, lProjektnr, Muster(nSuche), Muster(nSuche))
    End Function

    Private Shared Function Gruppe(ByVal nRow As DataRow) As GRUPPE
        ' A group is keyed by Hauptgruppe, Projekt and Gruppe together, passed in that order;
        ' Zeile_aktiviert, Ändern and Löschen all read the group through here.
        Return New GRUPPE().Read_GRUPPE(CStr(nRow("Hauptgruppe")), CLng(nRow("Projekt")), CStr(nRow("Gruppe")))
    End Function

    Protected Overrides Sub Zeile_aktiviert(ByVal nRow As DataRow)
        Dim oGRP As GRUPPE = Gruppe(nRow)
        If oGRP IsNot Nothing Then RaiseEvent Gruppe_LST_GRPbezeichnung_Click(Me, New GRUPPE_Args(oGRP))
    End Sub

    Protected Overrides Sub Neu()
        ' No group is passed, so the dialog starts without an existing group.
        Gruppe_zeigen(Nothing, "   Neuanlage")
    End Sub

    Protected Overrides Sub Ändern(ByVal nRow As DataRow)
        Gruppe_zeigen(Gruppe(nRow), If(gSec = "1", "   Anzeige", "   Ändern"))
    End Sub

    Private Sub Gruppe_zeigen(ByVal nGRP As GRUPPE, ByVal nTitel As String)
        Dim frm As New FormWindow
        Dim dtl As New GRUPPE_DTL
        dtl.GRUPPE_DTL_show("", New GRUPPE_Args(nGRP))
        frm.Controls.Add(dtl)
        frm.Text = nTitel
        frm.ShowDialog()
        frm.Dispose()
        ' A new group's code is not known here, so the reload gets an empty key. After a change,
        ' it gets the edited group's code as it was before the dialog.
        If gCmdRC = "ok" Then Liste_laden("Gruppe", If(nGRP Is Nothing, "", nGRP.GRPgruppe))
    End Sub

    ''' <summary>Die Gruppe bekommt das Löschkennzeichen; ihre Mitglieder bleiben stehen.</summary>
    Protected Overrides Sub Löschen(ByVal nRow As DataRow)
        Dim oGRP As GRUPPE = Gruppe(nRow)
        If oGRP Is Nothing Then Exit Sub
        oGRP.GRPloek = "*"
        ' The current Hauptgruppe is passed as the key, and no confirmation is asked in this code.
        oGRP.Update_GRUPPE(oGRP, oGRP.GRPhgruppe)
        Liste_laden()
    End Sub
End Class
