' The save handler of the rental contract detail control checks the entered data, copies every
' field into a GBO.MVERTRAG and inserts it or updates it, depending on whether the control's Tag
' is "NEU". If an edit changed any of the four contract addresses, it moves the TOP_STATUS rows
' and GFALL_VTL links for each typed unit from the address numbers held in xAdnr1 to xAdnr4 to the
' new ones. It then rebuilds the contract's pipe-separated unit list. After that it either stays
' open and refreshes the change stamps, or it updates the contract and unit statuses, may create
' follow-ups, and disposes the parent. It reads state kept elsewhere in the class: xAdnr1 to
' xAdnr4, xStatus and TopChanged.
Imports VELLENIA
Imports VELLENIA.syFunktionen
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports GBO.GFALL.Gebäudeverwaltung
Imports GBO
Imports GBO.Mietverwaltung
Imports System.Math

Partial Public Class Mvertrag_DTL
    Inherits System.Windows.Forms.UserControl

#Region "Event Handlers"

    ''' <summary>
    ''' All validation messages collect in strErr before anything is written, and only the first
    ''' failing control gets focus, since Len(strErr) is 0 only until the first message is appended.
    ''' For example, a missing tenant address plus reversed mm2 dates focuses txtMVKadnr and lists
    ''' two lines.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim strErr As String
        Dim rtn As Boolean

        Dim xMVK As New GBO.MVERTRAG
        Dim x As Long
        Dim xTopList As New MVERTRAG_TOPListe
        Dim xChangeAdnr As Boolean

        ' Any runtime error after this point, in validation, field copying or any database call,
        ' jumps to Err_cmdOK_Click, which shows the error number and description in a message box.
        On Error GoTo Err_cmdOK_Click

        If txtMVKadnr.Value = 0 Then
            If Len(strErr) = 0 Then
                txtMVKadnr.Focus()
            End If
            strErr = strErr & "- Adressnummer Mieter fehlt" & vbCrLf
        End If

        ' The same from/to check runs for each of the three mm periods. Equal dates pass, and only
        ' a from-date later than the to-date is rejected.
        If txtMVKmm1vd.Value > txtMVKmm1bd.Value Then
            If Len(strErr) = 0 Then
                txtMVKmm1vd.Focus()
            End If
            strErr = strErr & "- von-Datum ist grösser als bis-Datum" & vbCrLf
        End If

        ' Percentage and amount exclude each other. For example, p=5 with b=0 passes, while p=5
        ' with b=100 is rejected. Both zero is allowed.
        If txtMVKmm1p.Value <> 0 And txtMVKmm1b.Value <> 0 Then
            If Len(strErr) = 0 Then
                txtMVKmm1p.Focus()
            End If
            strErr = strErr & "- % und Betrag können nicht gleichzeitig eingegeben werden" & vbCrLf
        End If

        If txtMVKmm2vd.Value > txtMVKmm2bd.Value Then
            If Len(strErr) = 0 Then
                txtMVKmm2vd.Focus()
            End If
            strErr = strErr & "- von-Datum ist grösser als bis-Datum" & vbCrLf
        End If

        If txtMVKmm2p.Value <> 0 And txtMVKmm2b.Value <> 0 Then
            If Len(strErr) = 0 Then
                txtMVKmm2p.Focus()
            End If
            strErr = strErr & "- % und Betrag können nicht gleichzeitig eingegeben werden" & vbCrLf
        End If

        If txtMVKmm3vd.Value > txtMVKmm3bd.Value Then
            If Len(strErr) = 0 Then
                txtMVKmm3vd.Focus()
            End If
            strErr = strErr & "- von-Datum ist grösser als bis-Datum" & vbCrLf
        End If

        If txtMVKmm3p.Value <> 0 And txtMVKmm3b.Value <> 0 Then
            If Len(strErr) = 0 Then
                txtMVKmm3p.Focus()
            End If
            strErr = strErr & "- % und Betrag können nicht gleichzeitig eingegeben werden" & vbCrLf
        End If

        ' If any check failed, the collected errors are shown once under a heading and the handler
        ' returns without saving anything.
        If Len(strErr) > 0 Then
            strErr = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & strErr
            MsgBox(strErr, MsgBoxStyle.OkOnly, ParentForm.Text)
            Exit Sub
        End If

        ' On update, the stored record is read first so that fields not taken from the form keep
        ' their stored values. A change in any one of the four address numbers marks xChangeAdnr.
        ' On "NEU" the flag stays False, so the address synchronisation below is skipped for new
        ' contracts.
        If Me.Tag = "UPD" Then
            xMVK = xMVK.Read_MVERTRAG(CLng(txtMVKvertragsnr.Value))
            If xAdnr1 <> txtMVKadnr.Value Or xAdnr2 <> txtMVKadnr2.Value Or xAdnr3 <> txtMVKadnr3.Value Or xAdnr4 <> txtMVKadnr4.Value Then
                xChangeAdnr = True
            End If
        End If
        ' Every form field is copied onto the record. Combo fields take SelectedItem.DataValue,
        ' and a few fields take the raw Text instead of Value.
        xMVK.MVKprojektnr = txtMVKprojektnr.Value
        xMVK.MVKvertragsnr = txtMVKvertragsnr.Value
        xMVK.MVKtopstatus = txtMVKtopstatus.SelectedItem.DataValue
        xMVK.MVKadnr = txtMVKadnr.Value
        xMVK.MVKadnr2 = txtMVKadnr2.Value
        xMVK.MVKadnr3 = txtMVKadnr3.Value
        xMVK.MVKadnr4 = txtMVKadnr4.Value
        xMVK.MVKdatum = txtMVKdatum.Value
        xMVK.MVKbeginn = txtMVKbeginn.Value
        xMVK.MVKlaufzeit = txtMVKlaufzeit.Value
        xMVK.MVKende = txtMVKende.Value
        xMVK.MVKkuendigung = txtMVKkuendigung.Value
        xMVK.MVKkuendigung1 = txtMVKkuendigung1.Value
        xMVK.MVKkuendigung2 = txtMVKkuendigung2.Value
        xMVK.MVKbemerkungen = txtMVKbemerkungen.Value
        xMVK.MVKkaution = txtMVKkaution.Text
        xMVK.MVKkautionArt = txtMVKkautionart.SelectedItem.DataValue
        xMVK.MVKkautionLfz = txtMVKkautionlfz.Value
        xMVK.MVKanderkonto = txtMVKanderkonto.Text
        xMVK.MVKkautionBei = txtMVKkautionBei.Text
        xMVK.MVKvpi = txtMVKvpi.SelectedItem.DataValue
        xMVK.MVKvpidatum = txtMVKvpidatum.Value
        xMVK.MVKvpiwert = txtMVKvpiwert.Value
        xMVK.MVKvpitoleranz = txtMVKvpitoleranz.Value
        xMVK.MVKindexanp1 = txtMVKindexanp1.Value
        xMVK.MVKindexanp2 = txtMVKindexanp2.Value
        xMVK.MVKbkabgerechnet = txtMVKbkabgerechnet.Value
        xMVK.MVKmietfaelligkeit = txtMVKmietfaelligkeit.Value
        xMVK.MVKbemerkungen = txtMVKbemerkungen.Value
        xMVK.MVKkonto = txtMVKkonto.Value
        xMVK.MVKbank = txtMVKbank.Value
        xMVK.MVKbankbic = txtMVKbankbic.Value
        xMVK.MVKbankIBAN = txtMVKbankIBAN.Value
        xMVK.MVKbankkonto = txtMVKbankkonto.Value
        xMVK.MVKgfnummer = txtMVKgfnummer.Value
        xMVK.MVKgfnrpos = txtMVKgfnrpos.Text
        xMVK.MVKhonorar = txtMVKhonorar.Value
        xMVK.MVKmm1p = txtMVKmm1p.Value
        xMVK.MVKmm2p = txtMVKmm2p.Value
        xMVK.MVKmm3p = txtMVKmm3p.Value
        xMVK.MVKmm1b = txtMVKmm1b.Value
        xMVK.MVKmm2b = txtMVKmm2b.Value
        xMVK.MVKmm3b = txtMVKmm3b.Value
        xMVK.MVKmm1k = txtMVKmm1k.Value
        xMVK.MVKmm2k = txtMVKmm2k.Value
        xMVK.MVKmm3k = txtMVKmm3k.Value
        xMVK.MVKmm1vd = txtMVKmm1vd.Value
        xMVK.MVKmm2vd = txtMVKmm2vd.Value
        xMVK.MVKmm3vd = txtMVKmm3vd.Value
        xMVK.MVKmm1bd = txtMVKmm1bd.Value
        xMVK.MVKmm2bd = txtMVKmm2bd.Value
        xMVK.MVKmm3bd = txtMVKmm3bd.Value
        xMVK.MVKzahlref = txtMVKzahlref.Text
        xMVK.MVKvertkost = txtMVKvertkost.Value
        xMVK.MVKstrom = txtMVKstrom.Value
        xMVK.MVKbenber = txtMVKbenber.SelectedItem.DataValue
        xMVK.MVKintervall = txtMVKintervall.SelectedItem.DataValue
        xMVK.MVKloek = txtMVKloek.Value

        ' MVKaeda from the form is passed along only on update.
        If Me.Tag = "NEU" Then
            rtn = xMVK.Insert_MVERTRAG(xMVK)
        Else
            xMVK.MVKaeda = txtMVKaeda.Text
            rtn = xMVK.Update_MVERTRAG(xMVK)
        End If

        ' If the insert or update reports failure, the handler returns and the control stays open.
        ' xClose is cleared only after a successful save.
        If Not rtn Then Exit Sub
        xClose = False


        '###########################################################
        'xgfvl add Vertragsadr
        'delete alt xgfvl
        If xChangeAdnr = True Then
            Dim xTopStat As New GBO.TOP_STATUS
            Dim xVgfvl As New GBO.GFALL_VTL


            ' The units are filtered by contract number alone. The list is used by the four
            ' address blocks and the PARSY9 block below, and it is reloaded with a tighter filter
            ' afterwards.
            xTopList.Load_MVERTRAG_TOP_Liste("", "WHERE MVTvertragsnr = " & xMVK.MVKvertragsnr)

            ' For address 1, the old number's rows are removed first, then rows for the new number
            ' are added. A zero on either side skips that half, so clearing the field only removes
            ' and filling an empty field only adds.
            If xAdnr1 <> txtMVKadnr.Value Then
                If xAdnr1 <> 0 Then
                    For x = 1 To xTopList.Count_MVERTRAG_TOP
                        ' The comparison with "" is true for any non-empty unit type, so units
                        ' without a type get no TOP_STATUS changes. For each typed unit, the row
                        ' for this unit and the old address is deleted, then the row with an empty
                        ' unit number for the old address.
                        If xTopList.Get_MVERTRAG_TOP(x)._TOPeinheitenart > "" Then
                            xTopStat.TSTprojektnr = xMVK.MVKprojektnr
                            xTopStat.TSTeinheitennr = xTopList.Get_MVERTRAG_TOP(x).MVTeinheitennr
                            xTopStat.TSTadnr = xAdnr1
                            xTopStat.Delete_TOP_STATUS(xTopStat)

                            xTopStat.TSTprojektnr = xMVK.MVKprojektnr
                            xTopStat.TSTeinheitennr = ""
                            xTopStat.TSTadnr = xAdnr1
                            xTopStat.Delete_TOP_STATUS(xTopStat)
                        End If
                    Next
                    xVgfvl.GFVgfnummer = xMVK.MVKgfnummer
                    xVgfvl.GFVadnr = xAdnr1
                    xVgfvl.Delete_GFALL_VTL(xVgfvl)
                End If

                ' For each typed unit, a missing unit row for the new address is inserted with
                ' vkstatus "6", the contract number and the remark "Mietvertrag <nr>". An existing
                ' row is updated instead.
                If txtMVKadnr.Value <> 0 Then
                    For x = 1 To xTopList.Count_MVERTRAG_TOP
                        If xTopList.Get_MVERTRAG_TOP(x)._TOPeinheitenart > "" Then

                            If TOP_STATUS.Check_TOP_STATUS(xMVK.MVKprojektnr, xTopList.Get_MVERTRAG_TOP(x).MVTeinheitennr, txtMVKadnr.Text) = False Then
                                xTopStat.TSTprojektnr = xMVK.MVKprojektnr
                                xTopStat.TSTeinheitennr = xTopList.Get_MVERTRAG_TOP(x).MVTeinheitennr
                                xTopStat.TSTadnr = txtMVKadnr.Text
                                xTopStat.TSTvkstatus = "6"
                                xTopStat.TSTvertragsnr = txtMVKvertragsnr.Value
                                xTopStat.TSTbemerkung = "Mietvertrag " & Trim(txtMVKvertragsnr.Value)
                                xTopStat.TSTvkstatusEH = "0"
                                xTopStat.Insert_TOP_STATUS(xTopStat)
                            Else
                                ' The read replaces xTopStat, so the same instance carries on into
                                ' the next iterations and blocks. Existing remarks are kept and
                                ' the contract line is appended: "Reserviert" becomes
                                ' "Reserviert", a new line, then "Mietvertrag 1234".
                                xTopStat = xTopStat.Read_TOP_STATUS(xMVK.MVKprojektnr, xTopList.Get_MVERTRAG_TOP(x).MVTeinheitennr, txtMVKadnr.Text)
                                If xTopStat Is Nothing Then
                                    xTopStat = New GBO.TOP_STATUS
                                End If
                                xTopStat.TSTprojektnr = xMVK.MVKprojektnr
                                xTopStat.TSTeinheitennr = xTopList.Get_MVERTRAG_TOP(x).MVTeinheitennr
                                xTopStat.TSTadnr = txtMVKadnr.Text
                                If Len(xTopStat.TSTbemerkung) > 0 Then
                                    xTopStat.TSTbemerkung = xTopStat.TSTbemerkung & vbNewLine & "Mietvertrag " & Trim(txtMVKvertragsnr.Value)
                                Else
                                    xTopStat.TSTbemerkung = "Mietvertrag " & Trim(txtMVKvertragsnr.Value)
                                End If
                                xTopStat.TSTvkstatus = "6"
                                xTopStat.TSTvertragsnr = txtMVKvertragsnr.Value
                                xTopStat.Update_TOP_STATUS(xTopStat, xTopStat.TSTprojektnr, xTopStat.TSTeinheitennr, xTopStat.TSTadnr)
                            End If

                            ' Once the address has a unit-level row, any row for it with an empty
                            ' unit number in this project is deleted.
                            If TOP_STATUS.Check_TOP_STATUS(xMVK.MVKprojektnr, "", txtMVKadnr.Text) = True Then
                                xTopStat.TSTprojektnr = xMVK.MVKprojektnr
                                xTopStat.TSTeinheitennr = ""
                                xTopStat.TSTadnr = txtMVKadnr.Text
                                xTopStat.Delete_TOP_STATUS(xTopStat)
                            End If

                        End If
                    Next

                    ' The new address is linked to the case in GFALL_VTL only when the contract
                    ' number is non-zero. The sort key comes from GBO.ADRESSE.GetF_ADsube.
                    If xMVK.MVKvertragsnr <> 0 Then
                        xVgfvl.GFVgfnummer = xMVK.MVKgfnummer
                        xVgfvl.GFVadnr = xMVK.MVKadnr
                        xVgfvl.GFVsort = GBO.ADRESSE.GetF_ADsube(xVgfvl.GFVadnr, False)
                        xVgfvl.Insert_GFALL_VTL_nocheck(xVgfvl)
                    End If
                End If
            End If

            ' Address 2 follows exactly the same delete-then-add steps as address 1, using xAdnr2
            ' and txtMVKadnr2.
            If xAdnr2 <> txtMVKadnr2.Value Then
                If xAdnr2 <> 0 Then
                    For x = 1 To xTopList.Count_MVERTRAG_TOP
                        If xTopList.Get_MVERTRAG_TOP(x)._TOPeinheitenart > "" Then
                            xTopStat.TSTprojektnr = xMVK.MVKprojektnr
                            xTopStat.TSTeinheitennr = xTopList.Get_MVERTRAG_TOP(x).MVTeinheitennr
                            xTopStat.TSTadnr = xAdnr2
                            xTopStat.Delete_TOP_STATUS(xTopStat)

                            xTopStat.TSTprojektnr = xMVK.MVKprojektnr
                            xTopStat.TSTeinheitennr = ""
                            xTopStat.TSTadnr = xAdnr2
                            xTopStat.Delete_TOP_STATUS(xTopStat)
                        End If
                    Next
                    xVgfvl.GFVgfnummer = xMVK.MVKgfnummer
                    xVgfvl.GFVadnr = xAdnr2
                    xVgfvl.Delete_GFALL_VTL(xVgfvl)
                End If

                If txtMVKadnr2.Value <> 0 Then
                    For x = 1 To xTopList.Count_MVERTRAG_TOP
                        If xTopList.Get_MVERTRAG_TOP(x)._TOPeinheitenart > "" Then

                            If TOP_STATUS.Check_TOP_STATUS(xMVK.MVKprojektnr, xTopList.Get_MVERTRAG_TOP(x).MVTeinheitennr, txtMVKadnr2.Text) = False Then
                                xTopStat.TSTprojektnr = xMVK.MVKprojektnr
                                xTopStat.TSTeinheitennr = xTopList.Get_MVERTRAG_TOP(x).MVTeinheitennr
                                xTopStat.TSTadnr = txtMVKadnr2.Text
                                xTopStat.TSTvkstatus = "6"
                                xTopStat.TSTvertragsnr = txtMVKvertragsnr.Value
                                xTopStat.TSTbemerkung = "Mietvertrag " & Trim(txtMVKvertragsnr.Value)
                                xTopStat.TSTvkstatusEH = "0"
                                xTopStat.Insert_TOP_STATUS(xTopStat)
                            Else
                                xTopStat = xTopStat.Read_TOP_STATUS(xMVK.MVKprojektnr, xTopList.Get_MVERTRAG_TOP(x).MVTeinheitennr, txtMVKadnr2.Text)
                                If xTopStat Is Nothing Then
                                    xTopStat = New GBO.TOP_STATUS
                                End If
                                xTopStat.TSTprojektnr = xMVK.MVKprojektnr
                                xTopStat.TSTeinheitennr = xTopList.Get_MVERTRAG_TOP(x).MVTeinheitennr
                                xTopStat.TSTadnr = txtMVKadnr2.Text
                                If Len(xTopStat.TSTbemerkung) > 0 Then
                                    xTopStat.TSTbemerkung = xTopStat.TSTbemerkung & vbNewLine & "Mietvertrag " & Trim(txtMVKvertragsnr.Value)
                                Else
                                    xTopStat.TSTbemerkung = "Mietvertrag " & Trim(txtMVKvertragsnr.Value)
                                End If
                                xTopStat.TSTvkstatus = "6"
                                xTopStat.TSTvertragsnr = txtMVKvertragsnr.Value
                                xTopStat.Update_TOP_STATUS(xTopStat, xTopStat.TSTprojektnr, xTopStat.TSTeinheitennr, xTopStat.TSTadnr)
                            End If

                            If TOP_STATUS.Check_TOP_STATUS(xMVK.MVKprojektnr, "", txtMVKadnr2.Text) = True Then
                                xTopStat.TSTprojektnr = xMVK.MVKprojektnr
                                xTopStat.TSTeinheitennr = ""
                                xTopStat.TSTadnr = txtMVKadnr2.Text
                                xTopStat.Delete_TOP_STATUS(xTopStat)
                            End If

                        End If
                    Next

                    If xMVK.MVKvertragsnr <> 0 Then
                        xVgfvl.GFVgfnummer = xMVK.MVKgfnummer
                        xVgfvl.GFVadnr = xMVK.MVKadnr2
                        xVgfvl.GFVsort = GBO.ADRESSE.GetF_ADsube(xVgfvl.GFVadnr, False)
                        xVgfvl.Insert_GFALL_VTL_nocheck(xVgfvl)
                    End If
                End If
            End If

            ' Addresses 3 and 4 affect only GFALL_VTL links and run only when the case number is
            ' non-zero. This block must stay after addresses 1 and 2, because xVgfvl is shared and
            ' GFVkopie is never reset once it is set to -1.
            If xAdnr3 <> txtMVKadnr3.Value And xMVK.MVKgfnummer <> 0 Then

                If xAdnr3 <> 0 Then
                    xVgfvl.GFVgfnummer = xMVK.MVKgfnummer
                    xVgfvl.GFVadnr = xAdnr3
                    xVgfvl.Delete_GFALL_VTL(xVgfvl)
                End If

                If txtMVKadnr3.Value <> 0 Then
                    xVgfvl.GFVgfnummer = xMVK.MVKgfnummer
                    xVgfvl.GFVadnr = xMVK.MVKadnr3
                    xVgfvl.GFVkopie = -1    'muss immer als kopieadresse behandelt werden
                    xVgfvl.GFVsort = GBO.ADRESSE.GetF_ADsube(xVgfvl.GFVadnr, False)
                    xVgfvl.Insert_GFALL_VTL_nocheck(xVgfvl)
                End If
            End If

            ' Address 4 mirrors address 3: the old link is deleted, then the new one is inserted
            ' as a copy address.
            If xAdnr4 <> txtMVKadnr4.Value And xMVK.MVKgfnummer <> 0 Then

                If xAdnr4 <> 0 Then
                    xVgfvl.GFVgfnummer = xMVK.MVKgfnummer
                    xVgfvl.GFVadnr = xAdnr4
                    xVgfvl.Delete_GFALL_VTL(xVgfvl)
                End If

                If txtMVKadnr4.Value <> 0 Then
                    xVgfvl.GFVgfnummer = xMVK.MVKgfnummer
                    xVgfvl.GFVadnr = xMVK.MVKadnr4
                    xVgfvl.GFVkopie = -1    'muss immer als kopieadresse behandelt werden
                    xVgfvl.GFVsort = GBO.ADRESSE.GetF_ADsube(xVgfvl.GFVadnr, False)
                    xVgfvl.Insert_GFALL_VTL_nocheck(xVgfvl)
                End If
            End If
            '###########################################################

            If xChangeAdnr = True And PARstring(Programmoptionen.PARSY9.x5, 2, 1) = "J" Then

                ' This runs only when PARstring of PARSY9.x5 with arguments 2 and 1 returns "J".
                ' For each typed unit and each changed address 3 or 4, TOP_STATUS_update is called
                ' with code "8B", first with the old number and "D", then with the new number and
                ' "A".
                For x = 1 To xTopList.Count_MVERTRAG_TOP
                    If xTopList.Get_MVERTRAG_TOP(x)._TOPeinheitenart > "" Then
                        'CP-8940 Vertragspartner auch als Kopfadresse und Mieter dynamisch eintragen
                        If xAdnr3 <> xMVK.MVKadnr3 Then
                            TOP_STATUS_update(xMVK.MVKprojektnr, xTopList.Get_MVERTRAG_TOP(x).MVTeinheitennr, xAdnr3, "8B", "D")
                            TOP_STATUS_update(xMVK.MVKprojektnr, xTopList.Get_MVERTRAG_TOP(x).MVTeinheitennr, xMVK.MVKadnr3, "8B", "A")
                        End If
                        If xAdnr4 <> xMVK.MVKadnr4 Then
                            TOP_STATUS_update(xMVK.MVKprojektnr, xTopList.Get_MVERTRAG_TOP(x).MVTeinheitennr, xAdnr4, "8B", "D")
                            TOP_STATUS_update(xMVK.MVKprojektnr, xTopList.Get_MVERTRAG_TOP(x).MVTeinheitennr, xMVK.MVKadnr4, "8B", "A")
                        End If
                    End If
                Next

            End If

        End If


        ' The unit list is reloaded by project and contract and sorted by the unit-type text in
        ' descending order, then by unit number. MVKtops joins the unit numbers with " | ", so
        ' units W01 and G02 give "W01 | G02". With no units it stays "". This runs for both
        ' inserts and updates.
        xTopList.Load_MVERTRAG_TOP_Liste("", "WHERE MVTprojektnr = " & xMVK.MVKprojektnr & " AND MVTvertragsnr = " & xMVK.MVKvertragsnr & " ORDER BY [Abfrage CODE_POS EINHEITENART].CTPtxt3 DESC, MVTeinheitennr")
        xMVK.MVKtops = ""

        If xTopList.Count_MVERTRAG_TOP > 0 Then
            For x = 1 To xTopList.Count_MVERTRAG_TOP
                If x = 1 Then
                    xMVK.MVKtops = xTopList.Get_MVERTRAG_TOP(x).MVTeinheitennr
                Else
                    xMVK.MVKtops = xMVK.MVKtops & " | " & xTopList.Get_MVERTRAG_TOP(x).MVTeinheitennr
                End If
            Next
        End If

        xMVK.Update_MVERTRAG_Tops(xMVK)


        ' sender.text is resolved at run time. For these two captions the record is re-read only
        ' to show the new change date and user, gCmdRC becomes "done", and the control stays open
        ' without any status updates.
        If sender.text = "Mietvertrag" Or sender.text = "Vertrag neu erstellen" Then

            xMVK = xMVK.Read_MVERTRAG(txtMVKvertragsnr.Value)

            txtMVKaeda.text = xMVK.MVKaeda
            txtMVKaeuser.text = xMVK.MVKaeuser

            gCmdRC = "done"

            Exit Sub

        End If

        ' The contract status is written from the combo value, not from xMVK, although both hold
        ' the same DataValue here.
        MVERTRAG_UpdateStatus(txtMVKvertragsnr.Value, txtMVKtopstatus.SelectedItem.DataValue)

        ' The vkstatus of every unit in the reloaded list is recalculated when the status differs
        ' from xStatus, when the contract is new, or when TopChanged is set.
        If xStatus <> xMVK.MVKtopstatus Or Me.Tag = "NEU" Or TopChanged Then 'Vertragsstatus hat sich geändert

            If xTopList.Count_MVERTRAG_TOP > 0 Then
                For x = 1 To xTopList.Count_MVERTRAG_TOP
                    'vkstatus der top's eintragen
                    TOPS_UpdateVKstatus(txtMVKprojektnr.Value, xTopList.Get_MVERTRAG_TOP(x).MVTeinheitennr)
                Next
            End If
        End If

        '008 Wv generieren
        If Programmoptionen.PARSY9.x2 = "J" And Me.Tag = "NEU" Then
            ' Follow-ups are generated only for new contracts with PARSY9.x2 = "J" and a case
            ' number greater than zero. cmdWVcreate_Click is called directly with Nothing for both
            ' arguments.
            If xMVK.MVKgfnummer > 0 Then
                cmdWVcreate_Click(Nothing, Nothing)
            End If
        End If

        ' gCmdRC is set to "ok" before the parent is disposed, which closes the hosting container
        ' along with this control. Exit Sub keeps the success path out of the error label.
        gCmdRC = "ok"

        Me.Parent.Dispose()

        Exit Sub

' Error label reached only through On Error. It reports the failure under a fixed caption and
' leaves the control open.
Err_cmdOK_Click:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in MVERTRAG_cmdOK_Click")
    End Sub

#End Region


End Class
