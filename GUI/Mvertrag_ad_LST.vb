''' <summary>
''' Shows the addresses linked to one rental contract in a grid and carries each link change into
''' unit status records and, when the contract has one, a case distribution list.
''' Mvertrag_ad_LST_show stores the contract number, loads the contract and its unit list, checks
''' the user's permission and fills the grid from a DataTable. Grid edits reach the database through
''' BeforeRowUpdate or the delete button. Each insert or delete then calls ADNR_Add_Del, which reads
''' the contract and unit list that the show method loaded. The show method must therefore run
''' before any edit.
''' </summary>
Public Class Mvertrag_ad_LST
    Private lMVAvertragsnr As Long ' Projektnr

    ''' <summary>
    ''' Holds the contract loaded by the show method. ADNR_Add_Del reads its project number and case
    ''' number and does nothing while it is Nothing.
    ''' </summary>
    Private rMVK As New GBO.MVERTRAG
    ''' <summary>
    ''' The contract's units. ADNR_Add_Del loops over them to write one status record per unit.
    ''' </summary>
    Private lMVT As New GBO.MVERTRAG_TOPListe

    ''' <summary>
    ''' Permission level returned by GetSecurity: "0" leaves the form unfilled and "1" shows the
    ''' grid disabled.
    ''' </summary>
    Private gSec As String
    '***************** Mieteradressen ********************

    Private dT As New DataTable

    ''' <summary>
    ''' nAnfang is the contract number. It is stored before the loads so that both queries and later
    ''' edits use the same value.
    ''' </summary>
    Public Sub Mvertrag_ad_LST_show(ByVal nAnfang As Long)

        lMVAvertragsnr = nAnfang

        rMVK = rMVK.Read_MVERTRAG(lMVAvertragsnr)
        lMVT.Load_MVERTRAG_TOP_Liste("", "WHERE MVTvertragsnr = " & lMVAvertragsnr)

        On Error GoTo Err_Insert_Click
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "KVERTRAG")

        ' Exits before the grid is filled, so a user with no permission sees an empty list.
        If gSec = "0" Then Exit Sub
        If gSec = "1" Then Ultragrid1.Enabled = False

        Ultragrid1_einlesen()
        ' Clears the active row so that no address starts out selected.
        Ultragrid1.ActiveRow = Nothing
        Ultragrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default
        Exit Sub
Err_Insert_Click:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in MVERTRAG_AD_LST_show")
    End Sub

    Private Sub Ultragrid1_einlesen()
        Try
            ' Clear drops rows but keeps columns. The column check therefore adds ADNR and SUBE
            ' only on the first fill, and later reloads do not duplicate them.
            dT.Clear()
            If dT.Columns.Count = 0 Then
                dT.Columns.Add("ADNR", GetType(Int32))
                dT.Columns.Add("SUBE", GetType(String))
            End If

            Dim lMVAD As New GBO.MVERTRAG_ADListe
            lMVAD.Load_MVERTRAG_AD_Liste("", "WHERE MVAvertragsnr= " & lMVAvertragsnr)
            Dim i As Long
            ' Items are fetched by 1-based index. A contract with no addresses leaves the table
            ' empty.
            For i = 1 To lMVAD.Count_MVERTRAG_AD
                Dim newRow As DataRow = dT.NewRow()
                newRow("ADNR") = lMVAD.Get_MVERTRAG_AD(i).MVAadnr
                newRow("SUBE") = lMVAD.Get_MVERTRAG_AD(i)._ADsubeU
                dT.Rows.Add(newRow)
            Next
            ' Rebinding after each reload makes the grid show the rebuilt table.
            Ultragrid1.DataSource = dT
            Ultragrid1.Refresh()

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Fehler in Ultragrid1_einlesen")
        End Try
    End Sub

    ''' <summary>
    ''' Decides the change by comparing the cell's original and new ADNR. Old 0 and new 0 cancels
    ''' the update, so an empty new row is not saved. Old 0 and new 5 inserts 5. Old 5 and new 0
    ''' deletes 5. Old 5 and new 7 deletes 5, then inserts 7. Equal values do nothing.
    ''' </summary>
    Private Sub Ultragrid1_BeforeRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles Ultragrid1.BeforeRowUpdate
        Try
            Dim rMVA As New GBO.MVERTRAG_AD


            If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").OriginalValue, VELLENIA.syKonstanten.enumObjectType.Number) = 0 Then
                If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").Value, VELLENIA.syKonstanten.enumObjectType.Number) = 0 Then
                    e.Cancel = True
                Else
                    rMVA.MVAvertragsnr = lMVAvertragsnr
                    rMVA.MVAadnr = e.Row.Cells("ADNR").Value
                    rMVA.Insert_MVERTRAG_AD(rMVA)
                    ADNR_Add_Del(rMVA.MVAadnr, "ADD")
                End If
            ElseIf VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").Value, VELLENIA.syKonstanten.enumObjectType.Number) = 0 Then
                rMVA.MVAvertragsnr = lMVAvertragsnr
                rMVA.MVAadnr = VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").OriginalValue, VELLENIA.syKonstanten.enumObjectType.Number)
                rMVA.Delete_MVERTRAG_AD(rMVA)
                ADNR_Add_Del(rMVA.MVAadnr, "DEL")

            ElseIf VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").Value, VELLENIA.syKonstanten.enumObjectType.Number) <> _
                VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").OriginalValue, VELLENIA.syKonstanten.enumObjectType.Number) Then
                rMVA.MVAvertragsnr = lMVAvertragsnr

                ' The old link is deleted before the new one is inserted. Status and distribution
                ' entries for the old address are therefore removed before entries for the new
                ' address are written.
                rMVA.MVAadnr = VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").OriginalValue, VELLENIA.syKonstanten.enumObjectType.Number)
                rMVA.Delete_MVERTRAG_AD(rMVA)
                ADNR_Add_Del(rMVA.MVAadnr, "DEL")
                rMVA.MVAadnr = e.Row.Cells("ADNR").Value
                rMVA.Insert_MVERTRAG_AD(rMVA)
                ADNR_Add_Del(rMVA.MVAadnr, "ADD")
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Fehler in Ultragrid1_BeforeRowUpdate")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the active row's address from the contract in the database first, then from the
    ''' table. A failed RemoveAt is ignored because the reload rebuilds the table anyway.
    ''' </summary>
    Private Sub Ultragrid1_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Adresse_delete.Click
        If Not Ultragrid1.ActiveRow Is Nothing Then
            Dim rMVA As New GBO.MVERTRAG_AD

            rMVA.MVAvertragsnr = lMVAvertragsnr
            rMVA.MVAadnr = Ultragrid1.ActiveRow.Cells("ADNR").Value
            rMVA.Delete_MVERTRAG_AD(rMVA)
            ADNR_Add_Del(rMVA.MVAadnr, "DEL")

            Try
                dT.Rows.RemoveAt(Ultragrid1.ActiveRow.ListIndex)
            Catch ex As Exception
            End Try

            Ultragrid1_einlesen()
        End If
    End Sub

    Private Sub Ultragrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Ultragrid1.InitializeLayout
        ' A layout saved in the user's application folder takes precedence over the standard one
        ' under the config folder. If neither file exists, the default layout is kept.
        Dim sStandardLayout As String = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        Dim sUserLayout As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"

        If VELLENIA.syFunktionen.FileExists(sUserLayout) Then
            Ultragrid1.DisplayLayout.LoadFromXml(sUserLayout)
        Else
            If VELLENIA.syFunktionen.FileExists(sStandardLayout) Then
                Ultragrid1.DisplayLayout.LoadFromXml(sStandardLayout)
            End If
        End If

        ' The header and hot-track appearance are applied after any loaded layout, so they
        ' override whatever the XML contains.
        Ultragrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        Ultragrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow

    End Sub

    Private Sub Ultragrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Ultragrid1.InitializeRow
    End Sub

    ''' <summary>
    ''' The mouse position is stored globally before the selection form is created. A non-zero
    ''' result number is written with its SUBE into the active row, and BeforeRowUpdate saves it
    ''' when the row is committed.
    ''' </summary>
    Private Sub txtMNGadnrWV_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtMNGadnrWV.EditorButtonClick
        VELLENIA.syKonstanten.gMousePosX = Windows.Forms.Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = Windows.Forms.Control.MousePosition.Y

        Dim A_SEL As New Adresse_SEL_ADsube_show

        If A_SEL.ErgADadnr <> 0 Then
            Ultragrid1.ActiveRow.Cells("ADNR").Value = A_SEL.ErgADadnr
            Ultragrid1.ActiveRow.Cells("SUBE").Value = A_SEL.ErgADsube
        End If

    End Sub

    ''' <summary>
    ''' nMODUS "ADD" links nADNR to every unit of the contract, and "DEL" removes those links. Any
    ''' other value does nothing.
    ''' </summary>
    Private Sub ADNR_Add_Del(ByVal nADNR As Int64, ByVal nMODUS As String)

        Dim rTS As New GBO.TOP_STATUS
        Dim rGFV As New GBO.GFALL_VTL
        Dim i As Long


        If rMVK Is Nothing Then Exit Sub

        ' For each unit, either a new status record is inserted or the existing one is set to
        ' status "6" with this contract. On an update, the contract note is appended on a new
        ' line: an existing note "X" with contract 12 becomes "X", a line break, then "Mietvertrag
        ' 12".
        If nMODUS = "ADD" Then
            For i = 1 To lMVT.Count_MVERTRAG_TOP
                If GBO.TOP_STATUS.Check_TOP_STATUS(rMVK.MVKprojektnr, lMVT.Get_MVERTRAG_TOP(i).MVTeinheitennr, nADNR) = False Then
                    rTS.TSTprojektnr = rMVK.MVKprojektnr
                    rTS.TSTeinheitennr = lMVT.Get_MVERTRAG_TOP(i).MVTeinheitennr
                    rTS.TSTadnr = nADNR
                    rTS.TSTvkstatus = "6"
                    rTS.TSTvertragsnr = lMVAvertragsnr
                    rTS.TSTbemerkung = "Mietvertrag " & Trim(lMVAvertragsnr)
                    rTS.TSTvkstatusEH = "0"
                    rTS.Insert_TOP_STATUS(rTS)
                Else
                    rTS = rTS.Read_TOP_STATUS(rMVK.MVKprojektnr, lMVT.Get_MVERTRAG_TOP(i).MVTeinheitennr, nADNR)
                    If Len(rTS.TSTbemerkung) > 0 Then
                        rTS.TSTbemerkung = rTS.TSTbemerkung & vbNewLine & "Mietvertrag " & Trim(lMVAvertragsnr)
                    Else
                        rTS.TSTbemerkung = "Mietvertrag " & Trim(lMVAvertragsnr)
                    End If
                    rTS.TSTvkstatus = "6"
                    rTS.TSTvertragsnr = lMVAvertragsnr
                    rTS.Update_TOP_STATUS(rTS, rTS.TSTprojektnr, rTS.TSTeinheitennr, rTS.TSTadnr)
                End If

                ' Wenn Eigentümernummer zu der Adresse gelöscht wurde - dann von der Einheit entfernen
                If GBO.TOP_STATUS.Check_TOP_STATUS(rMVK.MVKprojektnr, "", nADNR) = True Then
                    rTS.TSTprojektnr = rMVK.MVKprojektnr
                    rTS.TSTeinheitennr = ""
                    rTS.TSTadnr = nADNR
                    rTS.Delete_TOP_STATUS(rTS)
                End If
            Next i

            ' The address is added to the case distribution only when the contract carries a case
            ' number. GetF_ADsube supplies the sort value.
            If rMVK.MVKgfnummer <> 0 Then
                rGFV.GFVgfnummer = rMVK.MVKgfnummer
                rGFV.GFVadnr = nADNR
                rGFV.GFVsort = GBO.ADRESSE.GetF_ADsube(nADNR, False)
                rGFV.Insert_GFALL_VTL_nocheck(rGFV)
            End If

        End If

        ' For each unit, both the unit-specific status record and the record without a unit are
        ' deleted. With zero units, only the case distribution entry is removed.
        If nMODUS = "DEL" Then
            For i = 1 To lMVT.Count_MVERTRAG_TOP
                rTS.TSTprojektnr = rMVK.MVKprojektnr
                rTS.TSTeinheitennr = lMVT.Get_MVERTRAG_TOP(i).MVTeinheitennr
                rTS.TSTadnr = nADNR
                rTS.Delete_TOP_STATUS(rTS)

                rTS.TSTprojektnr = rMVK.MVKprojektnr
                rTS.TSTeinheitennr = ""
                rTS.TSTadnr = nADNR
                rTS.Delete_TOP_STATUS(rTS)
            Next i

            If rMVK.MVKgfnummer <> 0 Then
                rGFV.GFVgfnummer = rMVK.MVKgfnummer
                rGFV.GFVadnr = nADNR
                rGFV.Delete_GFALL_VTL(rGFV)
            End If
        End If

    End Sub

End Class
