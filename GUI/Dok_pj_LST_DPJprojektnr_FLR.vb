Imports GBO
Imports VELLENIA.syKonstanten

''' <summary>
''' Die Dokumente eines Projekts nach Ordnern: links der Ordnerbaum, rechts die Dokumente des
''' gewählten Ordners (Ordner -1: alle Dokumente des Projekts). Doppelklick und Ändern öffnen ein
''' Dokument, Neu legt eines im gewählten Ordner ab.
''' </summary>
Public Class Dok_pj_LST_DPJprojektnr_FLR
    Inherits Liste_Basis

    ''' <summary>
    ''' Raised when a row is activated, carrying the document record read by its number.
    ''' </summary>
    Public Event Dok_pj_LST_DPJprojektnr_FLR_Click As Dok_pj_LST_DPJprojektnr_FLR_EventHandler
    Friend WithEvents OrdnerTree1 As OrdnerTree
    Private lProjektnr As Long
    ''' <summary>
    ''' -1 means no folder filter: Laden's "? &lt; 0" branch then lets all documents of the project
    ''' through.
    ''' </summary>
    Private lFLRid As Long = -1

    Public Sub New()
        MyBase.New()
        Me.OrdnerTree1 = New OrdnerTree
        Me.OrdnerTree1.Dock = DockStyle.Left
        Me.OrdnerTree1.Width = 260
        Me.Controls.Add(Me.OrdnerTree1)
        ' SendToBack puts the tree last in docking order, so it is laid out first along the left
        ' edge and the list's other docked controls take the remaining space.
        Me.OrdnerTree1.SendToBack()
    End Sub

    Public Sub Dok_pj_LST_DPJprojektnr_FLR_show(ByVal nProjektnr As Long, ByVal nSuche As String, ByVal nFLRid As Long, ByVal nArt As String)
        ' Rights are read for area PROJEKT; "0" leaves tree and list empty.
        gSec = A_BO.GetSecurity(gWinUser, "PROJEKT")
        If gSec = "0" Then Exit Sub
        lProjektnr = nProjektnr
        ' The caller's folder applies to the first load until the user picks one in the tree.
        lFLRid = nFLRid
        txtSUBE.Text = If(nSuche, "")
        Try
            OrdnerTree1.ListTree(0, nProjektnr, 0, Nothing)
            OrdnerTree1.ExpandAll()
        Catch ex As Exception
            ' A failure while building the tree is only traced; the document list still loads with
            ' the caller's folder.
            Trace.WriteLine("Dok_pj_LST_DPJprojektnr_FLR: Ordner " & ex.Message)
        End Try
        Liste_laden()
    End Sub

    Private Sub OrdnerTree1_Ordner_Selected(ByVal sender As Object, ByVal e As EventArgs) Handles OrdnerTree1.Ordner_Selected
        ' Each folder selection replaces the filter and reloads the list.
        lFLRid = CType(e, DOKFLR_Args).DOKFLR_Get.FLRid
        Liste_laden()
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' lFLRid is bound twice, once for the "< 0" test and once for the match. For example, -1
        ' lists every document of the project, while 7 lists only those with STflrid 7. Documents
        ' marked '*' are hidden, and _STfilename carries the stored path for Ändern.
        Return Abfrage("SELECT M.STstoreid AS Nr, M.STtitel AS Titel, M.STfiletype AS Typ, M.STdatum AS Datum, M.STdescription AS Beschreibung," &
                       " M.STfilename AS _STfilename FROM MIVILOR M INNER JOIN DOK_PJ D ON D.DPJstoreid = M.STstoreid" &
                       " WHERE D.DPJprojektnr = ? AND (? < 0 OR M.STflrid = ?) AND (M.STloek IS NULL OR M.STloek <> '*')" &
                       " AND (M.STtitel LIKE ? OR M.STdescription LIKE ?) ORDER BY M.STdatum DESC",
                       lProjektnr, lFLRid, lFLRid, Muster(nSuche), Muster(nSuche))
    End Function

    Protected Overrides Sub Zeile_aktiviert(ByVal nRow As DataRow)
        RaiseEvent Dok_pj_LST_DPJprojektnr_FLR_Click(Me, New MIVILOR_Args(New MIVILOR().Read_MIVILOR(CLng(nRow("Nr")))))
    End Sub

    Protected Overrides Sub Ändern(ByVal nRow As DataRow)
        ' Ändern edits nothing; it opens the stored file below gFilePath for viewing.
        VELLENIA.syFunktionen.P_OpenFile(gFilePath & CStr(nRow("_STfilename")), "VIEW")
    End Sub

    ''' <summary>Legt eine Datei als Dokument des Projekts im gewählten Ordner ab.</summary>
    Protected Overrides Sub Neu()
        ' Without a project number nothing is filed.
        If lProjektnr = 0 Then Exit Sub
        ' The id is reserved before the file is loaded; if Datei_laden fails, the routine ends
        ' without a link row.
        Dim storeid As Long = A_BO.GetNewRecordID("ST")
        If Not A_BO.Datei_laden(lProjektnr, "PJ", storeid, "", "", "") Then Exit Sub
        Dim st As MIVILOR = New MIVILOR().Read_MIVILOR(storeid)
        ' The folder is written only for a real folder (> 0); with -1 or 0, STflrid stays as
        ' Datei_laden left it.
        If st IsNot Nothing AndAlso lFLRid > 0 Then
            st.STflrid = lFLRid
            st.Update_MIVILOR(st)
        End If
        ' Laden joins through DOK_PJ, so without this link row the new document would not appear
        ' in the list.
        Dim dok As New DOK_PJ With {.DPJprojektnr = lProjektnr, .DPJstoreid = storeid}
        dok.Insert_DOK_PJ(dok)
        ' Reloads and positions on the new document's Nr.
        Liste_laden("Nr", storeid)
    End Sub

    Protected Overrides Sub Löschen(ByVal nRow As DataRow)
        ' The project link is removed first, then miviLor_löschen removes the document itself.
        Using cmd As New OleDb.OleDbCommand("DELETE FROM DOK_PJ WHERE DPJprojektnr = ? AND DPJstoreid = ?", gCnn)
            cmd.Parameters.AddWithValue("?", lProjektnr)
            cmd.Parameters.AddWithValue("?", CLng(nRow("Nr")))
            cmd.ExecuteNonQuery()
        End Using
        A_BO.miviLor_löschen(CLng(nRow("Nr")))
        Liste_laden()
    End Sub
End Class
