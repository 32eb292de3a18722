' Provides record actions for a grid of rental contracts: deleting the selected contract after a
' permission check and confirmation, handling the Delete and Enter keys, mailing the contract's
' documents, and reading the selected contract. Each action turns the grid's zero-based active row
' into the one-based entry of mMvertragListe by adding one. A successful delete reloads the list
' and raises Mvertrag_LST_MVKvertragsnr_Click.
Imports GBO
Imports VELLENIA

Partial Public Class Mvertrag_LST_MVKvertragsnr
    Inherits System.Windows.Forms.UserControl

    Private Sub Delete_Record()

        ' Deleting needs gSec "2"; any other value stops here with a message.
        If gSec <> "2" Then
            Microsoft.VisualBasic.MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung Mietvertrag")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        Dim lMVERTRAG As New GBO.MVERTRAG
        ' ListIndex starts at zero and Get_MVERTRAG at one, so grid row 0 fetches entry 1.
        lMVERTRAG = mMvertragListe.Get_MVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)
        syKonstanten.rC = MsgBox("Mietvertrag » " & lMVERTRAG.MVKvertragsnr & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        If syKonstanten.rC = vbYes Then
            ' A False result ends the action without reloading the list or raising the event.
            If A_BO.Mietvertrag_löschen(lMVERTRAG.MVKvertragsnr) = False Then Exit Sub
            Call Mvertrag_LST_MVKvertragsnr_show(lMVKprojektnr, lSuchbegriff)
            ' After the reload, listeners get the deleted contract with its number set to zero.
            lMVERTRAG.MVKvertragsnr = 0
            Dim e As New MVERTRAG_Args(lMVERTRAG)
            RaiseEvent Mvertrag_LST_MVKvertragsnr_Click(Me, e)
        End If

    End Sub

    Private Sub UltraGrid1_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraGrid1.KeyDown

        ' Both keys need a selected row; Enter passes "UPD" to Update_Record.
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            Delete_Record()
        End If
        If e.KeyCode = Keys.Enter Then
            Call Update_Record("UPD")
        End If

    End Sub
    Private Sub Send_Document(ByVal nFormat As String)
        Dim lGFALL As New GBO.GFALL
        Dim lMailBezeichnungen As New ArrayList
        Dim lMailFiles As New ArrayList
        ' A zero result from CHeckOutlook cancels sending before any data is read.
        If syFunktionen.CHeckOutlook(0) = 0 Then Exit Sub
        Dim lMVERTRAG As New GBO.MVERTRAG
        Dim mdlForm As FormWindow
        Dim lmailVersand As GUI.eMailversand
        lMVERTRAG = mMvertragListe.Get_MVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)
        lGFALL = lGFALL.Read_GFALL(lMVERTRAG.MVKgfnummer)

        If lGFALL Is Nothing = False Then
            ' lMailFiles is passed in and returned, so the case file's documents and those picked
            ' below collect in one list.
            lMailFiles = GBO.A_BO.GFdok2Mail(lGFALL.GFAstoreid, nFormat, lMailFiles, True)
        End If


        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y

        Dim xST As New GBO.MIVILORListe
        xST.Load_MIVILOR_Liste("MV", "", "WHERE DMVvertragsnr =" & lMVERTRAG.MVKvertragsnr & " ORDER BY DMVstoreid")
        If xST.Count_MIVILOR > 0 Then
            Dim sForm = New Dokumente_auswählen_show(xST, 0, "")
            ' If the selection dialog leaves gCmdRC as "exit", the send is cancelled.
            If syKonstanten.gCmdRC = "exit" Then Exit Sub
            For ist As Long = 1 To sForm.xST.Count
                lMailFiles = GBO.A_BO.GFdok2Mail(sForm.xST(ist - 1).ststoreid, nFormat, lMailFiles, True)
            Next
        End If
        ' The mail dialog opens only when at least one file was collected.
        If lMailFiles.Count = 0 Then
            Microsoft.VisualBasic.MsgBox("Keine Dokumente für Versand vorhanden", MsgBoxStyle.Information, "Mietvertrag senden")
            Exit Sub
        End If
        mdlForm = New FormWindow
        lmailVersand = New eMailversand
        mdlForm.BringToFront()
        lmailVersand.eMailversand_show(Me, "MAILWL", lMVERTRAG.MVKprojektnr, lMailBezeichnungen, Nothing, lMailFiles, "Mietvertrag " & lMVERTRAG._ADsube, "MG:0")
        mdlForm.Controls.Add(lmailVersand)
        mdlForm.Text = "   Mailversand"
        mdlForm.BringToFront()
        mdlForm.ShowDialog()
        mdlForm.Dispose()
    End Sub
    Public Sub Update_Mvertrag_in_View()
        Dim lMVERTRAG As New GBO.MVERTRAG
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        Dim al As Long = UltraGrid1.ActiveRow.ListIndex + 1
        lMVERTRAG = mMvertragListe.Get_MVERTRAG(al)
    End Sub

End Class
