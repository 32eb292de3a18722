Imports GBO
Imports VELLENIA.syKonstanten

''' <summary>
''' Die GU-Aufträge (KVERTRAG mit KVKvertragsart "2") eines Projekts (Projekt 0: aller Projekte):
''' Suche in Auftraggeber, Bezeichnung und Einheiten. Jedes Laden meldet zuerst Kvertrag_LST_GU_Init,
''' jeder gewählte Auftrag Kvertrag_LST_GU_KVKvertragsnr_Click (KVERTRAG_Args); Neu, Doppelklick
''' und Ändern öffnen KVERTRAG_DTL_GU.
''' </summary>
Public Class Kvertrag_LST_GU_KVKvertragsnr
    Inherits Liste_Basis

    Public Event Kvertrag_LST_GU_KVKvertragsnr_Click As Kvertrag_LST_GU_KVKvertragsnr_EventHandler
    Public Event Kvertrag_LST_GU_Init As Kvertrag_LST_GU_KVKvertragsnr_EventHandler
    Private lProjektnr As Long

    Public Sub Kvertrag_LST_GU_KVKvertragsnr_show(ByVal nProjektnr As Long)
        ' A gSec of "0" ends here before lProjektnr is set or Kvertrag_LST_GU_Init is raised, so
        ' the list keeps its previous project and rows.
        gSec = A_BO.GetSecurity(gWinUser, "KVERTRAG")
        If gSec = "0" Then Exit Sub
        lProjektnr = nProjektnr
        RaiseEvent Kvertrag_LST_GU_Init(Me, EventArgs.Empty)
        Liste_laden()
    End Sub

    ''' <summary>
    ''' The arguments fill the "?" placeholders by position, so their order must match the SQL. An
    ''' empty nSuche matches every row, and a project of 0 drops the project filter. The newest
    ''' contract numbers come first.
    ''' </summary>
    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        Return Abfrage("SELECT K.KVKvertragsnr AS Vertragsnr, K.KVKprojektnr AS Projekt, P.PJkurzzeichen AS Projektcode, K.KVKbezeichnung AS Bezeichnung," &
                       " A.ADsube AS Auftraggeber, K.KVKtops AS Einheiten, K.KVKdatum AS Datum, K.KVKnetto AS Netto, K.KVKmwst AS MwSt, K.KVKbrutto AS Brutto" &
                       " FROM KVERTRAG K" &
                       " LEFT JOIN ADRESSE A ON A.ADadnr = K.KVKadnr LEFT JOIN PROJEKT P ON P.PJprojektnr = K.KVKprojektnr" &
                       " WHERE K.KVKvertragsart = '2' AND (? = 0 OR K.KVKprojektnr = ?)" &
                       " AND (? = '' OR A.ADsube LIKE ? OR K.KVKbezeichnung LIKE ? OR K.KVKtops LIKE ?) ORDER BY K.KVKvertragsnr DESC",
                       lProjektnr, lProjektnr, nSuche, Muster(nSuche), Muster(nSuche), Muster(nSuche))
    End Function

    Protected Overrides Sub Zeile_aktiviert(ByVal nRow As DataRow)
        ' The contract is read again by its number, and if that read returns Nothing no event is
        ' raised.
        Dim oKV As KVERTRAG = New KVERTRAG().Read_KVERTRAG(CLng(nRow("Vertragsnr")))
        If oKV IsNot Nothing Then RaiseEvent Kvertrag_LST_GU_KVKvertragsnr_Click(Me, New KVERTRAG_Args(oKV))
    End Sub

    Protected Overrides Sub Neu()
        ' Project 0 stands for all projects, so a new order needs a specific project first.
        If lProjektnr = 0 Then
            MsgBox("Kein Projekt ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        Auftrag_zeigen(Nothing, lProjektnr, "   Neuanlage")
    End Sub

    Protected Overrides Sub Ändern(ByVal nRow As DataRow)
        ' The project comes from the row rather than lProjektnr, because with project 0 the list
        ' mixes projects. A gSec of "1" gives the "Anzeige" caption.
        Auftrag_zeigen(New KVERTRAG().Read_KVERTRAG(CLng(nRow("Vertragsnr"))), CLng(nRow("Projekt")), If(gSec = "1", "   Anzeige", "   Ändern"))
    End Sub

    ''' <summary>Ohne Auftrag (Nothing) legt KVERTRAG_DTL_GU einen neuen an.</summary>
    Private Sub Auftrag_zeigen(ByVal nKV As KVERTRAG, ByVal nProjektnr As Long, ByVal nTitel As String)
        Dim frm As New FormWindow
        Dim dtl As New KVERTRAG_DTL_GU
        dtl.KVERTRAG_DTL_GU_show("", New KVERTRAG_Args(nKV), nProjektnr)
        frm.Controls.Add(dtl)
        frm.Text = nTitel
        frm.ShowDialog()
        frm.Dispose()
        ' gCmdRC is read after the dialog has closed, and only "ok" reloads the list.
        If gCmdRC = "ok" Then Liste_laden("Vertragsnr", If(nKV Is Nothing, 0, nKV.KVKvertragsnr))
    End Sub

    Protected Overrides Sub Löschen(ByVal nRow As DataRow)
        ' The reload goes through the show method, so security is checked again and
        ' Kvertrag_LST_GU_Init is raised again. A False result leaves the list as it was.
        If A_BO.Kaufvertrag_löschen(CLng(nRow("Vertragsnr"))) Then Kvertrag_LST_GU_KVKvertragsnr_show(lProjektnr)
    End Sub
End Class
