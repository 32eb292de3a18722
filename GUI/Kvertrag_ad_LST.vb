''' <summary>
''' A user control that lists the addresses linked to one contract in an editable grid and writes
''' each change back to the database. Kvertrag_ad_LST_show must be called first, because it sets the
''' contract number, the contract record and its unit list, and every other method reads those
''' fields. Ultragrid1_einlesen rebuilds the grid from the stored link records. Grid edits and the
''' delete button insert or delete link records, then call ADNR_Add_Del. ADNR_Add_Del keeps the
''' per-unit status rows and the GFALL_VTL entries in step with the address list.
''' </summary>
Public Class Kvertrag_ad_LST
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Contract number shared by all methods; it filters every query and is the key of each
    ''' inserted or deleted link record. It is set only in Kvertrag_ad_LST_show.
    ''' </summary>
    Dim lKVAvertragsnr As Long


    ''' <summary>
    ''' Replaced by the record read in Kvertrag_ad_LST_show; ADNR_Add_Del does nothing while it is
    ''' Nothing.
    ''' </summary>
    Dim rKVK As New GBO.KVERTRAG()
    ''' <summary>
    ''' Units of the contract, loaded once per show call; ADNR_Add_Del walks them to write one
    ''' status row per unit.
    ''' </summary>
    Dim lKVT As New GBO.KVERTRAG_TOPListe
    Dim gSec As String
    ''' <summary>
    ''' Reused across reloads, so the grid keeps the same DataSource object and its columns are
    ''' defined only once.
    ''' </summary>
    Dim dT As New DataTable

    Public Sub Kvertrag_ad_LST_show(ByVal nAnfang As Long)

        lKVAvertragsnr = nAnfang
        rKVK = rKVK.Read_KVERTRAG(lKVAvertragsnr)
        ' The number is concatenated straight into the WHERE text, so it must already be a valid
        ' numeric value.
        lKVT.Load_KVERTRAG_TOP_Liste("", "WHERE KVTvertragsnr = " & lKVAvertragsnr, False)

        ' Only the statements from here on are covered by this handler; a failure in the reads
        ' above goes to the caller.
        On Error GoTo Err_out
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "KVERTRAG")

        ' Security level "0" leaves the grid empty, "1" fills it but disables editing, and any
        ' other value leaves it fully editable.
        If gSec = "0" Then
            Exit Sub
        ElseIf gSec = "1" Then
            Ultragrid1.Enabled = False
        End If

        Ultragrid1_einlesen()
        Ultragrid1.ActiveRow = Nothing
        Ultragrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default
        Exit Sub
Err_out:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in KVERTRAG_AD_LST_show")

    End Sub

    Private Sub Ultragrid1_einlesen()

        Try

            ' Clear drops the rows but keeps the columns, so the column check below adds the
            ' schema only on the first load.
            dT.Clear()

            If dT.Columns.Count = 0 Then
                dT.Columns.Add("ADNR", GetType(Integer))
                dT.Columns.Add("SUBE", GetType(String))
            End If


            Dim rKVAL As New GBO.KVERTRAG_ADListe


            rKVAL.Load_KVERTRAG_AD_Liste("", "WHERE KVAvertragsnr= " & lKVAvertragsnr)

            ' The list is 1-based, so the loop runs from 1 to Count inclusive; an empty list skips
            ' it.
            For i As Long = 1 To rKVAL.Count_KVERTRAG_AD

                Dim dRow As DataRow = dT.NewRow()

                dRow("ADNR") = rKVAL.Get_KVERTRAG_AD(i).KVAadnr
                ' SUBE is only displayed; the update handler stores ADNR alone.
                dRow("SUBE") = rKVAL.Get_KVERTRAG_AD(i)._ADsubeU
                dT.Rows.Add(dRow)

            Next

            Me.Ultragrid1.DataSource = dT
            Ultragrid1.Refresh()
        Catch ex As Exception
            MsgBox(ex.ToString(), MsgBoxStyle.Exclamation, "Fehler in Ultragrid1_einlesen")
        End Try

    End Sub

    ''' <summary>
    ''' Compares the committed ADNR with the edited one, treating 0 as empty. If both are empty, the
    ''' update is cancelled. From empty to a value, a link is inserted. From a value to empty, the
    ''' old link is deleted. If the value changed, the old link is deleted and the new one inserted.
    ''' For example, 1200 changed to 1350 removes 1200's link and status rows, then adds them for
    ''' 1350. An unchanged value writes nothing.
    ''' </summary>
    Private Sub Ultragrid1_BeforeRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles Ultragrid1.BeforeRowUpdate
        Try
            If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").OriginalValue, VELLENIA.syKonstanten.enumObjectType.ObjLong) = 0 Then
                If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").Value, VELLENIA.syKonstanten.enumObjectType.ObjLong) = 0 Then
                    e.Cancel = True
                Else
                    Dim rTOS As New GBO.KVERTRAG_AD
                    rTOS.KVAvertragsnr = lKVAvertragsnr
                    rTOS.KVAadnr = e.Row.Cells("ADNR").Value
                    rTOS.Insert_KVERTRAG_AD(rTOS)
                    ADNR_Add_Del(rTOS.KVAadnr, "ADD")
                End If
            Else
                If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").Value, VELLENIA.syKonstanten.enumObjectType.ObjLong) = 0 Then
                    Dim rTOS As New GBO.KVERTRAG_AD
                    rTOS.KVAvertragsnr = lKVAvertragsnr
                    rTOS.KVAadnr = VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").OriginalValue, VELLENIA.syKonstanten.enumObjectType.ObjLong)
                    rTOS.Delete_KVERTRAG_AD(rTOS)
                    ADNR_Add_Del(rTOS.KVAadnr, "DEL")
                ElseIf VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").Value, VELLENIA.syKonstanten.enumObjectType.ObjLong) <> VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").OriginalValue, VELLENIA.syKonstanten.enumObjectType.ObjLong) Then
                    Dim rTOS As New GBO.KVERTRAG_AD
                    rTOS.KVAvertragsnr = lKVAvertragsnr
                    rTOS.KVAadnr = VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").OriginalValue, VELLENIA.syKonstanten.enumObjectType.ObjLong)
                    rTOS.Delete_KVERTRAG_AD(rTOS)
                    ADNR_Add_Del(rTOS.KVAadnr, "DEL")

                    ' The same object is reused, so the delete must run before the number is
                    ' overwritten with the new address.
                    rTOS.KVAadnr = e.Row.Cells("ADNR").Value
                    rTOS.Insert_KVERTRAG_AD(rTOS)
                    ADNR_Add_Del(rTOS.KVAadnr, "ADD")
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.ToString(), MsgBoxStyle.Exclamation, "Fehler in Ultragrid1_BeforeRowUpdate")
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the active row's link and status rows first, then reloads the grid from the
    ''' database. The grid therefore shows the stored state even if RemoveAt fails and its error is
    ''' swallowed.
    ''' </summary>
    Private Sub Ultragrid1_delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Adresse_delete.Click

        If Not Ultragrid1.ActiveRow Is Nothing Then

            Dim rTOS As New GBO.KVERTRAG_AD
            rTOS.KVAvertragsnr = lKVAvertragsnr
            rTOS.KVAadnr = Ultragrid1.ActiveRow.Cells("ADNR").Value
            rTOS.Delete_KVERTRAG_AD(rTOS)
            ADNR_Add_Del(rTOS.KVAadnr, "DEL")
            Try
                dT.Rows.RemoveAt(Ultragrid1.ActiveRow.ListIndex)
            Catch ex As Exception

            End Try

            Ultragrid1_einlesen()

        End If

    End Sub

    Private Sub Ultragrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Ultragrid1.InitializeLayout
        Dim strDatei As String
        Dim User_Datei As String
        ' A per-user layout file takes precedence over the shared one in the config folder; both
        ' are named after the control's Name.
        strDatei = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        User_Datei = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        If VELLENIA.syFunktionen.FileExists(User_Datei) Then
            Ultragrid1.DisplayLayout.LoadFromXml(User_Datei)
        Else
            If VELLENIA.syFunktionen.FileExists(strDatei) Then
                Ultragrid1.DisplayLayout.LoadFromXml(strDatei)
            End If
        End If
        ' Set after loading so these appearances override whatever the saved layout contains.
        Ultragrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        Ultragrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow

    End Sub

    Private Sub Ultragrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Ultragrid1.InitializeRow

    End Sub

    Private Sub txtMNGadnrWV_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtMNGadnrWV.EditorButtonClick
        Dim MNGadnrSelektion1 As Adresse_SEL_ADsube_show

        ' The mouse position is stored in shared globals before the selection control is created.
        VELLENIA.syKonstanten.gMousePosX = Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = Control.MousePosition.Y
        MNGadnrSelektion1 = New Adresse_SEL_ADsube_show
        ' The result is read straight after New; 0 means no address was chosen, and the row stays
        ' unchanged.
        If Not MNGadnrSelektion1.ErgADadnr = 0 Then
            Ultragrid1.ActiveRow.Cells("ADNR").Value = MNGadnrSelektion1.ErgADadnr
            Ultragrid1.ActiveRow.Cells("SUBE").Value = MNGadnrSelektion1.ErgADsube
        End If

    End Sub

    ''' <summary>
    ''' Only the mode strings "ADD" and "DEL" do anything; any other value writes nothing.
    ''' </summary>
    Private Sub ADNR_Add_Del(ByVal nADNR As Long, ByVal nMODUS As String)

        Dim lCount As Long
        Dim rTOS As New GBO.TOP_STATUS
        Dim rGFV As New GBO.GFALL_VTL

        If rKVK Is Nothing Then
            Exit Sub
        End If

        If nMODUS = "ADD" Then
            For lCount = 1 To lKVT.Count_KVERTRAG_TOP
                ' For each unit, a missing status row is inserted with status "4". An existing one
                ' gets status "4", and the contract reference is appended as a new remark line, so
                ' a remark "X" becomes "X", CRLF, "Kaufvertrag 17".
                If GBO.TOP_STATUS.Check_TOP_STATUS(rKVK.KVKprojektnr, lKVT.Get_KVERTRAG_TOP(lCount).KVTeinheitennr, nADNR) = False Then
                    rTOS.TSTprojektnr = rKVK.KVKprojektnr
                    rTOS.TSTeinheitennr = lKVT.Get_KVERTRAG_TOP(lCount).KVTeinheitennr
                    rTOS.TSTadnr = nADNR
                    rTOS.TSTvkstatus = "4"
                    rTOS.TSTvertragsnr = lKVAvertragsnr
                    rTOS.TSTbemerkung = "Kaufvertrag " & Trim(lKVAvertragsnr)
                    rTOS.TSTvkstatusEH = "0"
                    rTOS.Insert_TOP_STATUS(rTOS)
                Else
                    rTOS = rTOS.Read_TOP_STATUS(rKVK.KVKprojektnr, Me.lKVT.Get_KVERTRAG_TOP(lCount).KVTeinheitennr, nADNR)
                    If Len(rTOS.TSTbemerkung) > 0 Then
                        rTOS.TSTbemerkung = rTOS.TSTbemerkung & vbCrLf & "Kaufvertrag " & Trim(lKVAvertragsnr)
                    Else
                        rTOS.TSTbemerkung = "Kaufvertrag " & Trim(lKVAvertragsnr)
                    End If
                    rTOS.TSTvkstatus = "4"
                    rTOS.TSTvertragsnr = lKVAvertragsnr
                    rTOS.Update_TOP_STATUS(rTOS, rTOS.TSTprojektnr, rTOS.TSTeinheitennr, rTOS.TSTadnr)
                End If

                ' Once unit rows exist, any project-level row for this address, with an empty unit
                ' number, is removed; after the first pass it no longer exists.
                If GBO.TOP_STATUS.Check_TOP_STATUS(rKVK.KVKprojektnr, "", nADNR) = True Then
                    rTOS.TSTprojektnr = rKVK.KVKprojektnr
                    rTOS.TSTeinheitennr = ""
                    rTOS.TSTadnr = nADNR
                    rTOS.Delete_TOP_STATUS(rTOS)
                End If
            Next lCount
            ' The GFALL_VTL entry is written only when the contract has a non-zero number, sorted
            ' by the address's GetF_ADsube value.
            If rKVK.KVKkvgfnummer <> 0 Then
                rGFV.GFVgfnummer = rKVK.KVKkvgfnummer
                rGFV.GFVadnr = nADNR
                rGFV.GFVsort = GBO.ADRESSE.GetF_ADsube(nADNR, False)
                rGFV.Insert_GFALL_VTL_nocheck(rGFV)
            End If
        End If

        If nMODUS = "DEL" Then
            ' Deletes the unit row and the project-level row for every unit without checking that
            ' they exist, then drops the GFALL_VTL entry under the same condition as ADD.
            For lCount = 1 To lKVT.Count_KVERTRAG_TOP
                rTOS.TSTprojektnr = rKVK.KVKprojektnr
                rTOS.TSTeinheitennr = lKVT.Get_KVERTRAG_TOP(lCount).KVTeinheitennr
                rTOS.TSTadnr = nADNR
                rTOS.Delete_TOP_STATUS(rTOS)

                rTOS.TSTprojektnr = rKVK.KVKprojektnr
                rTOS.TSTeinheitennr = ""
                rTOS.TSTadnr = nADNR
                rTOS.Delete_TOP_STATUS(rTOS)
            Next lCount

            If rKVK.KVKkvgfnummer <> 0 Then
                rGFV.GFVgfnummer = rKVK.KVKkvgfnummer
                rGFV.GFVadnr = nADNR
                rGFV.Delete_GFALL_VTL(rGFV)
            End If
        End If
    End Sub

End Class
