' Copies an existing rental contract into a new contract for a newly chosen tenant. The show
' handler takes the source contract from the event arguments, reads its project and fills the
' read-only fields. The OK handler inserts the copy under a new record ID, copies each unit row of
' the source contract to it, and creates or updates unit status rows for the main tenant and an
' optional second tenant. The two handlers share the source contract and project number through
' fields, so show must run before OK. Both buttons set gCmdRC and dispose the parent container.
Imports VELLENIA.syKonstanten

Public Class Mietvertrag_kopieren
    Dim gSec As String

    ''' <summary>
    ''' Project number of the source contract, set in show and used as a key part for every status
    ''' row written in OK.
    ''' </summary>
    Dim lProjektnr As Long
    Dim rPJ As New GBO.PROJEKT
    ''' <summary>
    ''' Holds the source contract from show; OK overwrites its fields and inserts it as the new
    ''' contract.
    ''' </summary>
    Dim lMVERTRAG As New GBO.MVERTRAG
    ''' <summary>
    ''' Number of the newly created contract, assigned only after OK passes validation; public so
    ''' the caller can read it once the form is closed.
    ''' </summary>
    Public sVertragsnr As Long

    Public Sub Mietvertrag_kopieren_show(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '---------------------------------------------------------------------------------------------
        ' Parameter   : ---
        ' Returncode  : RC
        ' Beschreibung: Anzeigen
        ' incl. LESEN!!
        ' ---
        '---------------------------------------------------------------------------------------------
        Dim MeS As MVERTRAG_Args = e
        ' The event arguments must be MVERTRAG_Args; the contract is taken from them, not read
        ' from the database.
        lMVERTRAG = MeS.MVERTRAG_Get
        lProjektnr = lMVERTRAG.MVKprojektnr

        ' This read runs before On Error is set, so errors raised here go to the caller instead of
        ' the message box below.
        rPJ = rPJ.Read_PROJEKT(lProjektnr)

        On Error GoTo Error_Handler
        Call Mietvertrag_kopieren_colors()

        Me.Tag = "NEU"
        txtPJname.Text = rPJ.PJname
        txtPJname.Appearance = gAppDisabled

        txtMVKtops.Text = lMVERTRAG.MVKtops
        txtMVKtops.Appearance = gAppDisabled
        ' A tenant number of 0 means none chosen: OK rejects 0 for the first tenant, while 0 for
        ' the second tenant skips its status rows.
        txtMVKadnr.Value = 0
        txtMVKadnr2.Value = 0
        txtMVKbeginn.Value = Nothing


        Exit Sub
Error_Handler:

        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in Mietvertrag_kopieren_show")
    End Sub

    Private Sub Mietvertrag_kopieren_colors()
        grpHeader.Appearance = gAppHeader
        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient
        grpBottom.Appearance = gAppBottom
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        '---------------------------------------------------------------------------------------------
        ' Parameter   : --
        ' Rückgabewert: --
        ' Beschreibung: Ausführen
        ' ---
        '---------------------------------------------------------------------------------------------
        Dim sErrMessage As String

        ' Focus is set only while the message is still empty, so it lands on the first failing
        ' field.
        If txtMVKadnr.Value = 0 Then
            If Len(sErrMessage) = 0 Then txtMVKadnr.Focus()
            sErrMessage = sErrMessage & "- Mieter muss ausgewählt werden" & vbCrLf
        End If

        If Len(sErrMessage) > 0 Then
            sErrMessage = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & sErrMessage
            MsgBox(sErrMessage, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
        Else
            sVertragsnr = GBO.A_BO.GetNewRecordID("KVK")

            Dim MVERTRAG_TOPListe As New GBO.MVERTRAG_TOPListe
            MVERTRAG_TOPListe.Load_MVERTRAG_TOP_Liste("", "WHERE MVTvertragsnr = " & lMVERTRAG.MVKvertragsnr)

            ' Only the number, tenants and begin date are taken from the form; end, cancellation,
            ' billing flag and the two numbering fields are cleared, and every other field is
            ' copied from the source.
            lMVERTRAG.MVKvertragsnr = sVertragsnr
            lMVERTRAG.MVKadnr = txtMVKadnr.Value
            lMVERTRAG.MVKadnr2 = txtMVKadnr2.Value
            lMVERTRAG.MVKbeginn = txtMVKbeginn.Value
            lMVERTRAG.MVKende = Nothing
            lMVERTRAG.MVKgfnummer = 0
            lMVERTRAG.MVKgfnrpos = 0
            lMVERTRAG.MVKbkabgerechnet = Nothing
            lMVERTRAG.MVKkuendigung1 = Nothing
            lMVERTRAG.MVKkuendigung2 = Nothing
            lMVERTRAG.Insert_MVERTRAG(lMVERTRAG)

            ' Rows are fetched by index from 1 to Count; with no unit rows the loop is skipped and
            ' only the contract itself is inserted.
            For I As Integer = 1 To MVERTRAG_TOPListe.Count_MVERTRAG_TOP

                Dim lMVERTRAG_TOP As New GBO.MVERTRAG_TOP()
                lMVERTRAG_TOP = MVERTRAG_TOPListe.Get_MVERTRAG_TOP(I)
                lMVERTRAG_TOP.MVTvertragsnr = sVertragsnr
                lMVERTRAG_TOP.Insert_MVERTRAG_TOP(lMVERTRAG_TOP)

                Dim lTOP_STATUS As New GBO.TOP_STATUS

                ' A status row is keyed by project, unit and address number. If none exists it is
                ' inserted with status "6". Otherwise the contract remark is appended on a new
                ' line, e.g. remark "Mietvertrag 100" and new number 205 become "Mietvertrag 100",
                ' CRLF, "Mietvertrag 205". The status is then set to "6" unless it is "4".
                If GBO.TOP_STATUS.Check_TOP_STATUS(lProjektnr, lMVERTRAG_TOP.MVTeinheitennr, txtMVKadnr.Value) = False Then
                    lTOP_STATUS.TSTprojektnr = lProjektnr
                    lTOP_STATUS.TSTeinheitennr = lMVERTRAG_TOP.MVTeinheitennr
                    lTOP_STATUS.TSTadnr = txtMVKadnr.Value
                    lTOP_STATUS.TSTvkstatus = "6"
                    lTOP_STATUS.TSTvertragsnr = sVertragsnr
                    lTOP_STATUS.TSTbemerkung = "Mietvertrag " & Trim(sVertragsnr)
                    lTOP_STATUS.TSTvkstatusEH = "0"
                    lTOP_STATUS.Insert_TOP_STATUS(lTOP_STATUS)
                Else
                    lTOP_STATUS = lTOP_STATUS.Read_TOP_STATUS(lProjektnr, lMVERTRAG_TOP.MVTeinheitennr, txtMVKadnr.Value)

                    If Len(lTOP_STATUS.TSTbemerkung) > 0 Then
                        lTOP_STATUS.TSTbemerkung = lTOP_STATUS.TSTbemerkung & vbCrLf & "Mietvertrag " & Trim(sVertragsnr)
                    Else
                        lTOP_STATUS.TSTbemerkung = "Mietvertrag " & Trim(sVertragsnr)
                    End If
                    If lTOP_STATUS.TSTvkstatus <> "4" Then lTOP_STATUS.TSTvkstatus = "6"
                    lTOP_STATUS.TSTvertragsnr = sVertragsnr
                    lTOP_STATUS.Update_TOP_STATUS(lTOP_STATUS, lTOP_STATUS.TSTprojektnr, lTOP_STATUS.TSTeinheitennr, lTOP_STATUS.TSTadnr)

                End If
                ' The second tenant gets its status row by the same insert or update rules, but
                ' only when its address number is above 0.
                If txtMVKadnr2.Value > 0 Then
                    If GBO.TOP_STATUS.Check_TOP_STATUS(lProjektnr, lMVERTRAG_TOP.MVTeinheitennr, txtMVKadnr2.Value) = False Then
                        lTOP_STATUS.TSTprojektnr = lProjektnr
                        lTOP_STATUS.TSTeinheitennr = lMVERTRAG_TOP.MVTeinheitennr
                        lTOP_STATUS.TSTadnr = txtMVKadnr2.Value
                        lTOP_STATUS.TSTvkstatus = "6"
                        lTOP_STATUS.TSTvertragsnr = sVertragsnr
                        lTOP_STATUS.TSTbemerkung = "Mietvertrag " & Trim(sVertragsnr)
                        lTOP_STATUS.TSTvkstatusEH = "0"
                        lTOP_STATUS.Insert_TOP_STATUS(lTOP_STATUS)
                    Else
                        lTOP_STATUS = lTOP_STATUS.Read_TOP_STATUS(lProjektnr, lMVERTRAG_TOP.MVTeinheitennr, txtMVKadnr2.Value)

                        If Len(lTOP_STATUS.TSTbemerkung) > 0 Then
                            lTOP_STATUS.TSTbemerkung = lTOP_STATUS.TSTbemerkung & vbCrLf & "Mietvertrag " & Trim(sVertragsnr)
                        Else
                            lTOP_STATUS.TSTbemerkung = "Mietvertrag " & Trim(sVertragsnr)
                        End If
                        If lTOP_STATUS.TSTvkstatus <> "4" Then lTOP_STATUS.TSTvkstatus = "6"
                        lTOP_STATUS.TSTvertragsnr = sVertragsnr
                        lTOP_STATUS.Update_TOP_STATUS(lTOP_STATUS, lTOP_STATUS.TSTprojektnr, lTOP_STATUS.TSTeinheitennr, lTOP_STATUS.TSTadnr)

                    End If
                End If

                ' Runs once per unit after both tenants' rows are written, with the project and
                ' unit number.
                GBO.A_BO.TOPS_UpdateVKstatus(lProjektnr, lMVERTRAG_TOP.MVTeinheitennr)

            Next I

            ' "ok" tells the caller the copy was saved; the parent container is disposed rather
            ' than this control alone.
            gCmdRC = "ok"
            Me.Parent.Dispose()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        '---------------------------------------------------------------------------------------------
        ' Parameter   : -
        ' Returncode  : RC  exit= ohne speichern schließen
        '                   ok=     mit speichern schließen
        '                   list=   ins Listmenu schließen
        ' Beschreibung: Ausführen
        ' ---
        '---------------------------------------------------------------------------------------------
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub


    ''' <summary>
    ''' F4 opens the tenant selection for whichever tenant field has focus. The key is then passed
    ''' on to the base processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F4 calls the same handler as the editor button of the focused tenant field, and the key
        ' is still passed on to the base processing.
        If keyData = Keys.F4 Then
            If txtMVKadnr.Focused Then txtMVKadnr_EditorButtonClick("", Nothing)
            If txtMVKadnr2.Focused Then txtMVKadnr2_EditorButtonClick("", Nothing)
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub txtMVKadnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMVKadnr.EditorButtonClick
        ' Stores the cursor position in globals before the selection form is created.
        gMousePosX = Control.MousePosition.X
        gMousePosY = Control.MousePosition.Y

        Dim frmSEL_ADsube As New Adresse_SEL_ADsube_show()

        ' Creating the selection form is all this code does to obtain a result. A non-empty
        ' ErgADsube counts as a choice, and then the address number and the search term are both
        ' copied. Otherwise both fields keep their values.
        If Len(frmSEL_ADsube.ErgADsube) Then
            txtMVKadnr.Text = frmSEL_ADsube.ErgADadnr
            txtSUBE1.Text = frmSEL_ADsube.ErgADsube
        End If
    End Sub

    Private Sub txtMVKadnr2_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMVKadnr2.EditorButtonClick
        gMousePosX = Control.MousePosition.X
        gMousePosY = Control.MousePosition.Y

        Dim frmSEL_ADsube As New Adresse_SEL_ADsube_show()

        ' Same selection as for the first tenant, but the result is written to the second tenant
        ' field and txtSUBE2.
        If Len(frmSEL_ADsube.ErgADsube) Then
            txtMVKadnr2.Text = frmSEL_ADsube.ErgADadnr
            txtSUBE2.Text = frmSEL_ADsube.ErgADsube
        End If
    End Sub
End Class
