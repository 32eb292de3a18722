Imports GBO
Imports VELLENIA.syKonstanten

''' <summary>
''' Die offenen Wiedervorlagen eines Benutzers nach Datum: Suche in Betreff und Adresse. Jede
''' gewählte Wiedervorlage meldet Wiedervorlage_LST_TMNbenutzer_Click (WIEDERVORLAGE_Args), nach
''' Neu, Ändern und Löschen meldet die Liste Wiedervorlage_LST_TMNbenutzer_Refresh.
''' </summary>
Public Class Wiedervorlage_LST_TMNbenutzer
    Inherits Liste_Basis

    Public Event Wiedervorlage_LST_TMNbenutzer_Click As Wiedervorlage_LST_TMNbenutzer_EventHandler
    Public Event Wiedervorlage_LST_TMNbenutzer_Refresh As Wiedervorlage_LST_TMNbenutzer_EventHandler
    ''' <summary>
    ''' User whose reminders are listed. It is set by the show method, bound as the first query
    ''' parameter and used as the default user for new entries.
    ''' </summary>
    Private lBenutzer As String = ""

    Public Sub Wiedervorlage_LST_TMNbenutzer_show(ByVal nBenutzer As String, ByVal nAnfang As String)
        ' gSec is shared. "0" returns before anything loads, and "1" later opens entries in view
        ' mode only.
        gSec = A_BO.GetSecurity(gWinUser, "WIEDERVORLAGE")
        If gSec = "0" Then Exit Sub
        ' Nothing becomes "", so the user parameter is never null.
        lBenutzer = If(nBenutzer, "")
        txtSUBE.Text = If(nAnfang, "")
        Liste_laden()
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' The ? placeholders are positional, so the user comes first and the same pattern is
        ' passed twice. Done and "*"-marked rows are excluded. With the LEFT JOIN, reminders
        ' without an address still appear, but they can match the search only through the subject.
        ' Sorting by date, then id, keeps equal dates in a fixed order.
        Return Abfrage("SELECT W.TMNid AS Nr, W.TMNdatum AS Datum, W.TMNsubject AS Betreff, W.TMNart AS Art, W.TMNprojektnr AS Projekt," &
                       " W.TMNeinheitennr AS Einheit, A.ADsube AS Adresse, W.TMNgfnummer AS Geschäftsfall FROM WIEDERVORLAGE W" &
                       " LEFT JOIN ADRESSE A ON A.ADadnr = W.TMNadnr WHERE W.TMNbenutzer = ? AND W.TMNerledigt = 0" &
                       " AND (W.TMNloek IS NULL OR W.TMNloek <> '*') AND (W.TMNsubject LIKE ? OR A.ADsube LIKE ?) ORDER BY W.TMNdatum, W.TMNid",
                       lBenutzer, Muster(nSuche), Muster(nSuche))
    End Function

    Protected Overrides Sub Zeile_aktiviert(ByVal nRow As DataRow)
        ' The record is read fresh by Nr, and no event is raised when the read returns Nothing.
        Dim oWV As WIEDERVORLAGE = New WIEDERVORLAGE().Read_WIEDERVORLAGE(CLng(nRow("Nr")))
        If oWV IsNot Nothing Then RaiseEvent Wiedervorlage_LST_TMNbenutzer_Click(Me, New WIEDERVORLAGE_Args(oWV))
    End Sub

    ''' <summary>Eine freie Wiedervorlage (ohne Art) für den Benutzer der Liste, fällig heute.</summary>
    Protected Overrides Sub Neu()
        Wiedervorlage_zeigen(Nothing, "   Neuanlage")
    End Sub

    Protected Overrides Sub Ändern(ByVal nRow As DataRow)
        Wiedervorlage_zeigen(New WIEDERVORLAGE().Read_WIEDERVORLAGE(CLng(nRow("Nr"))), If(gSec = "1", "   Anzeige", "   Ändern"))
    End Sub

    Private Sub Wiedervorlage_zeigen(ByVal nWV As WIEDERVORLAGE, ByVal nTitel As String)
        Dim frm As New FormWindow
        Dim dtl As New WIEDERVORLAGE_DTL
        If nWV Is Nothing Then
            ' A new entry gets an empty type, the list's user, today's date and business case 0.
            dtl.WIEDERVORLAGE_DTL_show("", New WIEDERVORLAGE_Args(Nothing), "", lBenutzer, Today, "", "", 0)
        Else
            dtl.WIEDERVORLAGE_DTL_show("", New WIEDERVORLAGE_Args(nWV), nWV.TMNart, nWV.TMNbenutzer, nWV.TMNdatum, nWV.TMNsubject, nWV.TMNtext, nWV.TMNgfnummer)
        End If
        frm.Controls.Add(dtl)
        frm.Text = nTitel
        frm.ShowDialog()
        frm.Dispose()
        ' The dialog is modal, and only a result of "ok" in gCmdRC triggers the reload and the
        ' refresh event.
        If gCmdRC = "ok" Then
            ' The column Nr and the edited id are passed on. A new entry has no id here, so 0 is
            ' passed.
            Liste_laden("Nr", If(nWV Is Nothing, 0, nWV.TMNid))
            RaiseEvent Wiedervorlage_LST_TMNbenutzer_Refresh(Me, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>Die Wiedervorlage bekommt das Löschkennzeichen (Update meldet das an Outlook weiter).</summary>
    Protected Overrides Sub Löschen(ByVal nRow As DataRow)
        Dim oWV As WIEDERVORLAGE = New WIEDERVORLAGE().Read_WIEDERVORLAGE(CLng(nRow("Nr")))
        If oWV Is Nothing Then Exit Sub
        ' Setting "*" makes the listing query skip the record, so it drops out on the reload
        ' below.
        oWV.TMNloek = "*"
        oWV.Update_WIEDERVORLAGE(oWV)
        Liste_laden()
        RaiseEvent Wiedervorlage_LST_TMNbenutzer_Refresh(Me, EventArgs.Empty)
    End Sub
End Class
