Imports GBO
Imports VELLENIA.syKonstanten

''' <summary>
''' Die Projektliste: Suche in Name, Kurzzeichen und Ort; das Projekt nProjektnr ist gewählt.
''' Jedes gewählte Projekt meldet Projekt_LST_PJname_Click (PROJEKT_Args); Doppelklick und Ändern
''' öffnen den Projektstamm.
''' </summary>
Public Class Projekt_LST_PJname
    Inherits Liste_Basis

    ''' <summary>
    ''' Only Zeile_aktiviert raises this event, and only after the project record has been read back
    ''' successfully.
    ''' </summary>
    Public Event Projekt_LST_PJname_Click As Projekt_LST_PJname_EventHandler

    Public Sub Projekt_LST_PJname_show(ByVal nAnfang As String, ByVal nProjektnr As Long)
        ' Level "0" ends the call before the search text is set or the list is loaded. Level "1"
        ' later only changes the dialog title in Ändern.
        gSec = A_BO.GetSecurity(gWinUser, "PROJEKT")
        If gSec = "0" Then Exit Sub
        ' If(nAnfang, "") turns Nothing into an empty string, so Text is never assigned Nothing.
        txtSUBE.Text = If(nAnfang, "")
        Liste_laden("Projekt", nProjektnr)
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' Rows marked '*' in PJloek are skipped. NULL has to be tested separately because NULL <>
        ' '*' is not true in SQL. The pattern is passed three times because each ? is bound by
        ' position.
        Dim dt As DataTable = Abfrage("SELECT PJprojektnr AS Projekt, PJkurzzeichen AS Projektcode, PJname AS Bezeichnung, PJort AS Ort, PJbereich AS Bereich," &
                       " PJprojektart AS Art, PJprojektstatus AS Status FROM PROJEKT WHERE (PJloek IS NULL OR PJloek <> '*')" &
                       " AND (PJname LIKE ? OR PJkurzzeichen LIKE ? OR PJort LIKE ?) ORDER BY PJprojektnr",
                       Muster(nSuche), Muster(nSuche), Muster(nSuche))
        ' Bereich und Status als Text der Codetabelle
        dt.Columns("Bereich").MaxLength = -1
        ' -1 lifts the length limit, so a code's description can be stored even if it is longer
        ' than the code column allowed.
        dt.Columns("Status").MaxLength = -1
        For Each r As DataRow In dt.Rows
            r("Bereich") = A_BO.LadeCodebezeichnung("BEREICH", r("Bereich"), "A")
            r("Status") = A_BO.LadeCodebezeichnung("PROJEKTSTATUS", r("Status"), "A")
        Next
        ' Setting every row back to Unchanged keeps the replaced texts from counting as pending
        ' edits.
        dt.AcceptChanges()
        Return dt
    End Function

    Protected Overrides Sub Zeile_aktiviert(ByVal nRow As DataRow)
        Dim oPJ As PROJEKT = New PROJEKT().Read_PROJEKT(CLng(nRow("Projekt")))
        If oPJ IsNot Nothing Then RaiseEvent Projekt_LST_PJname_Click(Me, New PROJEKT_Args(oPJ))
    End Sub

    Protected Overrides Sub Neu()
        Projekt_zeigen(Nothing, "   Neuanlage")
    End Sub

    Protected Overrides Sub Ändern(ByVal nRow As DataRow)
        ' Only the window title depends on gSec. PROJEKT_DTL_show gets the same arguments in both
        ' cases.
        Projekt_zeigen(New PROJEKT().Read_PROJEKT(CLng(nRow("Projekt"))), If(gSec = "1", "   Anzeige", "   Ändern"))
    End Sub

    Private Sub Projekt_zeigen(ByVal nPJ As PROJEKT, ByVal nTitel As String)
        Dim frm As New FormWindow
        Dim dtl As New PROJEKT_DTL
        dtl.PROJEKT_DTL_show("", New PROJEKT_Args(nPJ), False)
        frm.Controls.Add(dtl)
        frm.Text = nTitel
        frm.ShowDialog()
        frm.Dispose()
        ' The list reloads only if the dialog left gCmdRC at "ok". A new project (nPJ Nothing)
        ' passes 0 as the row to select.
        If gCmdRC = "ok" Then Liste_laden("Projekt", If(nPJ Is Nothing, 0, nPJ.PJprojektnr))
    End Sub

    Protected Overrides Sub Löschen(ByVal nRow As DataRow)
        ' The number goes through CLng before it is joined into the condition, so only a numeric
        ' value reaches the text.
        A_BO.SetLoeschKz("PROJEKT", "PJ", "PJprojektnr = " & CLng(nRow("Projekt")))
        Liste_laden()
    End Sub
End Class
