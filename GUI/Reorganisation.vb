' Purges records whose delete flag holds '*' once nothing references them any more, then removes
' child rows whose parent has disappeared and business cases left without their source record. All
' statements run on the shared connection gCnn. The button drives it: the caption set on load lets
' the first click run Reorg once, and the next click disposes the form. Reorg's order matters,
' because rows freed by the flagged-master deletions are only swept up by the orphan sweeps that
' follow them. Every progress line passes through ListText, which both shows it and writes it to
' the log. A separate routine, Gewerke_rechnen, zeroes the totals of each trade and re-saves that
' trade's contracts and invoices.
Imports GBO
Imports GBO.A_BO
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

''' <summary>
''' The only state kept between button clicks is cmdOK.Text; Reorg itself keeps everything in
''' locals.
''' </summary>
Public Class Reorganisation

    ''' <summary>
    ''' Seven blank items push the prompt down to the eighth row of the list box, so it stands
    ''' roughly in the middle of an otherwise empty box until Reorg clears it.
    ''' </summary>
    Private Sub Reorganisation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListBox.Items.Clear()
        ListBox.Items.Add(" ")
        ListBox.Items.Add(" ")
        ListBox.Items.Add(" ")
        ListBox.Items.Add(" ")
        ListBox.Items.Add(" ")
        ListBox.Items.Add(" ")
        ListBox.Items.Add(" ")
        ListBox.Items.Add("                               REORGANISATION mit START beginnen")
        ' cmdOK_Click compares against this exact caption, so the two strings must stay identical
        ' or the reorganisation can never start.
        cmdOK.Text = "Start"
    End Sub

    ''' <summary>
    ''' Two phases. The first deletes flagged master rows that have no remaining references, and
    ''' each such statement is wrapped in Try: on an OleDbException it shows the error and jumps to
    ''' Reorg_Exit, skipping all later sections while keeping deletions already executed. The second
    ''' phase, from the synchronisation banner on, deletes unflagged orphans and collected business
    ''' cases without Try blocks.
    ''' </summary>
    Private Sub Reorg()
        Dim i As Int64
        Dim j As Int64
        Dim strSql As String
        Dim objCMD As OleDb.OleDbCommand
        Dim rstR As OleDb.OleDbDataReader
        Dim cntZ As Long
        Dim cText As String
        Dim lngN As Long

        ' Removes the blank lines and the start prompt written by the Load handler, so the log
        ' view starts with the banner.
        ListBox.Items.Clear()
        ListText(" REORGANISATION START")
        ListText("============================================================")
        '----------------------------------------------------------------------------------------
        'AR
        ListText(" RECHNUNGEN werden reorganisiert ...")
        ' Flagged invoices are deleted without any reference check. Their AR_POS positions and
        ' non-'T' ZAHLUNG rows become orphans and are removed in the synchronisation phase further
        ' down.
        strSql = "DELETE FROM AR WHERE ARKloek = '*'"
        ' Each section builds a fresh command on gCnn. ShowDbError receives the failing SQL text
        ' and a section label, and the GoTo still lets the closing banner be written.
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        Try
            cntZ = objCMD.ExecuteNonQuery()
            ListText(vbTab & cntZ & " Sätze gelöscht")
        Catch ex As OleDb.OleDbException
            ShowDbError(ex, objCMD.CommandText, "Reorg AR")
            ListText(" FEHLER: Programmabbruch") : GoTo Reorg_Exit
        End Try
        'TOPS
        ListText(" EINHEITEN werden reorganisiert ...")
        ' Pattern used by every DELETE below: for TOPS, gDBsql "A" yields "DELETE TOPS.* FROM
        ' (...)", any other value yields "DELETE TOPS FROM (...)". The leading space in cText
        ' separates the keyword from the table name.
        cText = " TOPS"
        If gDBsql = "A" Then cText = cText & ".*"
        ' A unit goes only when it is flagged and no KVERTRAG_TOP row matches it on both project
        ' number and unit number. The left join leaves KVTeinheitennr null exactly for such units.
        ' Example: a flagged unit (project 5, unit 'A1') linked from any contract stays.
        strSql = "DELETE" & cText & " FROM (TOPS left join KVERTRAG_TOP on (TOPS.TOPprojektnr = KVERTRAG_TOP.KVTprojektnr and TOPS.TOPeinheitennr = KVERTRAG_TOP.KVTeinheitennr)) WHERE KVERTRAG_TOP.KVTeinheitennr is Null and TOPS.TOPloek = '*'"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        Try
            cntZ = objCMD.ExecuteNonQuery()
            ListText(vbTab & cntZ & " Sätze gelöscht")
        Catch ex As OleDb.OleDbException
            ShowDbError(ex, objCMD.CommandText, "Reorg TOPS")
            ListText(" FEHLER: Programmabbruch") : GoTo Reorg_Exit
        End Try
        'PROJEKT
        ListText(" PROJEKTE werden reorganisiert ...")
        cText = " PROJEKT"
        If gDBsql = "A" Then cText = cText & ".*"
        ' A flagged project survives if either KVERTRAG or GFALL refers to it. Several matches
        ' multiply the joined rows, but the IS NULL tests pass only when there is no match at all,
        ' so only unreferenced projects qualify.
        strSql = "DELETE" & cText & " FROM ((PROJEKT left join KVERTRAG on PROJEKT.PJprojektnr = KVERTRAG.KVKprojektnr) left join GFALL on PROJEKT.PJprojektnr = GFALL.GFprojektnr) WHERE KVERTRAG.KVKprojektnr is Null and GFALL.GFprojektnr is Null and PROJEKT.PJloek = '*'"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        Try
            cntZ = objCMD.ExecuteNonQuery()
            ListText(vbTab & cntZ & " Sätze gelöscht")
        Catch ex As OleDb.OleDbException
            ShowDbError(ex, objCMD.CommandText, "Reorg PROJEKT")
            ListText(" FEHLER: Programmabbruch") : GoTo Reorg_Exit
        End Try
        'DOK_AD
        ListText(" DOKUMENT-Referenzen werden reorganisiert ...")
        cText = " DOK_AD"
        If gDBsql = "A" Then cText = cText & ".*"
        ' Document links carry no deletion flag; they go once their store entry is missing from
        ' MIVILOR. Unlike the main sections, these sweeps log only when something was deleted.
        strSql = "DELETE" & cText & " FROM (DOK_AD left join MIVILOR on DOK_AD.DADstoreid = MIVILOR.STstoreid) WHERE MIVILOR.STstoreid is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        Try
            cntZ = objCMD.ExecuteNonQuery()
            If cntZ > 0 Then ListText(vbTab & cntZ & " Sätze DOK_AD gelöscht")
        Catch ex As OleDb.OleDbException
            ShowDbError(ex, objCMD.CommandText, "Reorg DOK_AD")
            ListText(" FEHLER: Programmabbruch") : GoTo Reorg_Exit
        End Try
        'DOK_GEW
        cText = " DOK_GEW"
        If gDBsql = "A" Then cText = cText & ".*"
        strSql = "DELETE" & cText & " FROM (DOK_GEW left join MIVILOR on DOK_GEW.DGWstoreid = MIVILOR.STstoreid) WHERE MIVILOR.STstoreid is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        Try
            cntZ = objCMD.ExecuteNonQuery()
            If cntZ > 0 Then ListText(vbTab & cntZ & " Sätze DOK_GEW gelöscht")
        Catch ex As OleDb.OleDbException
            ShowDbError(ex, objCMD.CommandText, "Reorg DOK_GEW")
            ListText(" FEHLER: Programmabbruch") : GoTo Reorg_Exit
        End Try
        'DOK_KV
        cText = " DOK_KV"
        If gDBsql = "A" Then cText = cText & ".*"
        ' Contract-level document links, matched on DVKstoreid.
        strSql = "DELETE" & cText & " FROM (DOK_KV left join MIVILOR on DOK_KV.DVKstoreid = MIVILOR.STstoreid) WHERE MIVILOR.STstoreid is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        Try
            cntZ = objCMD.ExecuteNonQuery()
            If cntZ > 0 Then ListText(vbTab & cntZ & " Sätze DOK_KV gelöscht")
        Catch ex As OleDb.OleDbException
            ShowDbError(ex, objCMD.CommandText, "Reorg DOK_KV")
            ListText(" FEHLER: Programmabbruch") : GoTo Reorg_Exit
        End Try
        'DOK_MNG
        cText = " DOK_MNG"
        If gDBsql = "A" Then cText = cText & ".*"
        ' Defect-level document links, matched on DMGstoreid.
        strSql = "DELETE" & cText & " FROM (DOK_MNG left join MIVILOR on DOK_MNG.DMGstoreid = MIVILOR.STstoreid) WHERE MIVILOR.STstoreid is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        Try
            cntZ = objCMD.ExecuteNonQuery()
            If cntZ > 0 Then ListText(vbTab & cntZ & " Sätze DOK_MNG gelöscht")
        Catch ex As OleDb.OleDbException
            ShowDbError(ex, objCMD.CommandText, "Reorg DOK_MNG")
            ListText(" FEHLER: Programmabbruch") : GoTo Reorg_Exit
        End Try
        'DOK_MV
        cText = " DOK_MV"
        If gDBsql = "A" Then cText = cText & ".*"
        ' DMVstoreid links, same rule: removed when MIVILOR has no entry with that store id.
        strSql = "DELETE" & cText & " FROM (DOK_MV left join MIVILOR on DOK_MV.DMVstoreid = MIVILOR.STstoreid) WHERE MIVILOR.STstoreid is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        Try
            cntZ = objCMD.ExecuteNonQuery()
            If cntZ > 0 Then ListText(vbTab & cntZ & " Sätze DOK_MV gelöscht")
        Catch ex As OleDb.OleDbException
            ShowDbError(ex, objCMD.CommandText, "Reorg DOK_MV")
            ListText(" FEHLER: Programmabbruch") : GoTo Reorg_Exit
        End Try
        'DOK_PJ
        cText = " DOK_PJ"
        If gDBsql = "A" Then cText = cText & ".*"
        ' Project document links, matched on DPJstoreid.
        strSql = "DELETE" & cText & " FROM (DOK_PJ left join MIVILOR on DOK_PJ.DPJstoreid = MIVILOR.STstoreid) WHERE MIVILOR.STstoreid is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        Try
            cntZ = objCMD.ExecuteNonQuery()
            If cntZ > 0 Then ListText(vbTab & cntZ & " Sätze DOK_PJ gelöscht")
        Catch ex As OleDb.OleDbException
            ShowDbError(ex, objCMD.CommandText, "Reorg DOK_PJ")
            ListText(" FEHLER: Programmabbruch") : GoTo Reorg_Exit
        End Try
        'DOK_TOP
        cText = " DOK_TOP"
        If gDBsql = "A" Then cText = cText & ".*"
        ' Unit document links, matched on DTOstoreid.
        strSql = "DELETE" & cText & " FROM (DOK_TOP left join MIVILOR on DOK_TOP.DTOstoreid = MIVILOR.STstoreid) WHERE MIVILOR.STstoreid is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        Try
            cntZ = objCMD.ExecuteNonQuery()
            If cntZ > 0 Then ListText(vbTab & cntZ & " Sätze DOK_TOP gelöscht")
        Catch ex As OleDb.OleDbException
            ShowDbError(ex, objCMD.CommandText, "Reorg DOK_TOP")
            ListText(" FEHLER: Programmabbruch") : GoTo Reorg_Exit
        End Try
        'DOK_WV
        cText = " DOK_WV"
        If gDBsql = "A" Then cText = cText & ".*"
        ' Last store-id sweep. Because these sweeps log only on deletion, a run that removes none
        ' shows the document heading directly followed by the address heading.
        strSql = "DELETE" & cText & " FROM (DOK_WV left join MIVILOR on DOK_WV.DWVstoreid = MIVILOR.STstoreid) WHERE MIVILOR.STstoreid is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        Try
            cntZ = objCMD.ExecuteNonQuery()
            If cntZ > 0 Then ListText(vbTab & cntZ & " Sätze DOK_WV gelöscht")
        Catch ex As OleDb.OleDbException
            ShowDbError(ex, objCMD.CommandText, "Reorg DOK_WV")
            ListText(" FEHLER: Programmabbruch") : GoTo Reorg_Exit
        End Try
        '----------------------------------------------------------------------------------------
        'ADRESSE
        ListText(" ADRESSEN werden reorganisiert ...")
        cText = " ADRESSE"
        If gDBsql = "A" Then cText = cText & ".*"
        ' KVERTRAG is joined three times under aliases, so an address used in any of KVKadnr,
        ' KVKadnr2 or KVKadnr3 survives. A reference from GFALL_VTL, WVERTRAG, ER or
        ' MAENGEL.MNGadnrWV also keeps it. A new column that refers to addresses needs its own
        ' left join plus an IS NULL term here, otherwise flagged addresses still in use there
        ' would be deleted.
        strSql = "DELETE" & cText & " FROM (((((((ADRESSE left join KVERTRAG on ADRESSE.ADadnr = KVERTRAG.KVKadnr) left join KVERTRAG as KVERTRAG1 on ADRESSE.ADadnr = KVERTRAG1.KVKadnr2) left join KVERTRAG as KVERTRAG2 on ADRESSE.ADadnr = KVERTRAG2.KVKadnr3) left join GFALL_VTL on ADRESSE.ADadnr = GFALL_VTL.GFVadnr) left join WVERTRAG on ADRESSE.ADadnr = WVERTRAG.WVadnr) left join ER on ADRESSE.ADadnr = ER.ERadnr) left join MAENGEL on ADRESSE.ADadnr = MAENGEL.MNGadnrWV) WHERE KVERTRAG.KVKadnr is Null and KVERTRAG1.KVKadnr2 is Null and KVERTRAG2.KVKadnr3 is Null and GFALL_VTL.GFVadnr is Null and WVERTRAG.WVadnr is Null and ER.ERadnr is Null and MAENGEL.MNGadnrWV is Null and ADRESSE.ADloek = '*'"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        Try
            cntZ = objCMD.ExecuteNonQuery()
            ListText(vbTab & cntZ & " Sätze gelöscht")
        Catch ex As OleDb.OleDbException
            ShowDbError(ex, objCMD.CommandText, "Reorg ADRESSE")
            ListText(" FEHLER: Programmabbruch") : GoTo Reorg_Exit
        End Try
        'AD_FLD
        cText = " AD_FLD"
        If gDBsql = "A" Then cText = cText & ".*"
        ' The address sub-tables are swept after the ADRESSE delete, so rows of addresses removed
        ' a moment ago go in the same run. Reversing the order would leave them behind until the
        ' next run.
        strSql = "DELETE" & cText & " FROM (AD_FLD left join ADRESSE on AD_FLD.ADFadnr = ADRESSE.ADadnr) WHERE ADRESSE.ADadnr is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        Try
            cntZ = objCMD.ExecuteNonQuery()
            If cntZ > 0 Then ListText(vbTab & cntZ & " Sätze AD_FLD gelöscht")
        Catch ex As OleDb.OleDbException
            ShowDbError(ex, objCMD.CommandText, "Reorg AD_FLD")
            ListText(" FEHLER: Programmabbruch") : GoTo Reorg_Exit
        End Try
        'AD_INT
        cText = " AD_INT"
        If gDBsql = "A" Then cText = cText & ".*"
        ' Same parent check on AD_INT through ADIadnr.
        strSql = "DELETE" & cText & " FROM (AD_INT left join ADRESSE on AD_INT.ADIadnr = ADRESSE.ADadnr) WHERE ADRESSE.ADadnr is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        Try
            cntZ = objCMD.ExecuteNonQuery()
            If cntZ > 0 Then ListText(vbTab & cntZ & " Sätze AD_INT gelöscht")
        Catch ex As OleDb.OleDbException
            ShowDbError(ex, objCMD.CommandText, "Reorg AD_INT")
            ListText(" FEHLER: Programmabbruch") : GoTo Reorg_Exit
        End Try
        'AD_CI
        cText = " AD_CI"
        If gDBsql = "A" Then cText = cText & ".*"
        ' Same parent check on AD_CI through ACIadnr.
        strSql = "DELETE" & cText & " FROM (AD_CI left join ADRESSE on AD_CI.ACIadnr = ADRESSE.ADadnr) WHERE ADRESSE.ADadnr is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        Try
            cntZ = objCMD.ExecuteNonQuery()
            If cntZ > 0 Then ListText(vbTab & cntZ & " Sätze AD_CI gelöscht")
        Catch ex As OleDb.OleDbException
            ShowDbError(ex, objCMD.CommandText, "Reorg AD_CI")
            ListText(" FEHLER: Programmabbruch") : GoTo Reorg_Exit
        End Try
        '----------------------------------------------------------------------------------------
        'GFALL_VORLAGE
        ListText(" Vorlagen GESCHÄFTSFÄLLE werden reorganisiert ...")
        cText = " GFALL_VORLAGE"
        If gDBsql = "A" Then cText = cText & ".*"
        ' A flagged business-case template is kept while any GFALL row carries its number in
        ' GFgfvorlagenr. Its GFALL_VORLAGE_AKT rows are removed later by the orphan sweep on
        ' GVAgfvorlagenr.
        strSql = "DELETE" & cText & " FROM (GFALL_VORLAGE left join GFALL on GFALL_VORLAGE.GVLgfvorlagenr = GFALL.GFgfvorlagenr) WHERE GFALL.GFgfvorlagenr is Null and GFALL_VORLAGE.GVLloek = '*'"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        Try
            cntZ = objCMD.ExecuteNonQuery()
            ListText(vbTab & cntZ & " Sätze gelöscht")
        Catch ex As OleDb.OleDbException
            ShowDbError(ex, objCMD.CommandText, "Reorg Vorlagen Geschäftsfall")
            ListText(" FEHLER: Programmabbruch") : GoTo Reorg_Exit
        End Try
        '----------------------------------------------------------------------------------------
        'ZAHPLAN
        ListText(" Vorlagen ZAHLPLÄNE werden reorganisiert ...")
        cText = " ZAHLPLAN"
        If gDBsql = "A" Then cText = cText & ".*"
        ' Payment plans are referenced by name, not number: a flagged plan stays while its
        ' ZPKzpname appears in any KVERTRAG.KVKzpname.
        strSql = "DELETE" & cText & " FROM (ZAHLPLAN left join KVERTRAG on ZAHLPLAN.ZPKzpname = KVERTRAG.KVKzpname) WHERE KVERTRAG.KVKzpname is Null and ZAHLPLAN.ZPKloek = '*'"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        Try
            cntZ = objCMD.ExecuteNonQuery()
            ListText(vbTab & cntZ & " Sätze gelöscht")
        Catch ex As OleDb.OleDbException
            ShowDbError(ex, objCMD.CommandText, "Reorg Vorlagen Zahlplan")
            ListText(" FEHLER: Programmabbruch") : GoTo Reorg_Exit
        End Try
        '----------------------------------------------------------------------------------------
        'EINBEHALTE
        ListText(" Vorlagen EINBEHALTE werden reorganisiert ...")
        cText = " EINBEHALTE"
        If gDBsql = "A" Then cText = cText & ".*"
        ' A flagged retention template stays while either WVERTRAG.WVeavorlagenr or
        ' ER.EReavorlagennr holds its number.
        strSql = "DELETE" & cText & " FROM ((EINBEHALTE left join WVERTRAG on EINBEHALTE.EAKeavorlagenr = WVERTRAG.WVeavorlagenr) left join ER on EINBEHALTE.EAKeavorlagenr = ER.EReavorlagennr) WHERE WVERTRAG.WVeavorlagenr is Null and ER.EReavorlagennr is Null and EINBEHALTE.EAKloek = '*'"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        Try
            cntZ = objCMD.ExecuteNonQuery()
            ListText(vbTab & cntZ & " Sätze gelöscht")
        Catch ex As OleDb.OleDbException
            ShowDbError(ex, objCMD.CommandText, "Reorg Vorlagen Einbehalte")
            ListText(" FEHLER: Programmabbruch") : GoTo Reorg_Exit
        End Try
        '----------------------------------------------------------------------------------------
        'GEWERK_VORLAGE
        ListText(" Vorlagen GEWERKE werden reorganisiert ...")
        cText = " GEWERK_VORLAGE"
        If gDBsql = "A" Then cText = cText & ".*"
        ' A flagged trade template stays while any GEWERKE row names it in GEWgwvorlage.
        strSql = "DELETE" & cText & " FROM (GEWERK_VORLAGE left join GEWERKE on GEWERK_VORLAGE.GWKgwvorlage = GEWERKE.GEWgwvorlage) WHERE GEWERKE.GEWgwvorlage is Null and GEWERK_VORLAGE.GWKloek = '*'"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        Try
            cntZ = objCMD.ExecuteNonQuery()
            ListText(vbTab & cntZ & " Sätze gelöscht")
        Catch ex As OleDb.OleDbException
            ShowDbError(ex, objCMD.CommandText, "Reorg Vorlagen Gewerke")
            ListText(" FEHLER: Programmabbruch") : GoTo Reorg_Exit
        End Try
        '----------------------------------------------------------------------------------------
        'CODE
        Dim oCODE_Liste As New GBO.CODEListe
        Dim hCODE As New GBO.CODE
        Dim oCODEPOS_Liste As New GBO.CODE_POSListe
        Dim hCODEPOS As New GBO.CODE_POS
        ' The empty condition loads every code header, unlike the reload further down, which
        ' passes a WHERE clause restricted to flagged headers.
        oCODE_Liste.Load_CODE_Liste("", "")
        If oCODE_Liste.Count_CODE > 0 Then
            lngN = oCODE_Liste.Count_CODE
            ' The list is 1-based: Get_CODE is called for 1 through Count_CODE.
            For i = 1 To lngN
                hCODE = oCODE_Liste.Get_CODE(i)
                ' Only positions flagged '*' for this code name are loaded. A code with none
                ' produces no log line at all.
                oCODEPOS_Liste.Load_CODE_POS_Liste("", "WHERE CTPcodename = '" & hCODE.CTKcodename & "' AND CTPloek = '*'")
                If oCODEPOS_Liste.Count_CODE_POS > 0 Then
                    ListText(" Codetabelle für " & hCODE.CTKcodename & " wird reorganisiert ...")
                    For j = 1 To oCODEPOS_Liste.Count_CODE_POS
                        hCODEPOS = oCODEPOS_Liste.Get_CODE_POS(j)
                        ' The prefix is reset for every position, so SQL text from the previous
                        ' position cannot leak into this one. The two dialect forms match the
                        ' cText pattern used above.
                        strSql = ""
                        If gDBsql = "S" Then strSql = "DELETE CODE_POS FROM "
                        If gDBsql = "A" Then strSql = "DELETE CODE_POS.* FROM "
                        ' Three outcomes. Names in the first list and any name not listed are
                        ' deleted directly through Delete_CODE_POS with no usage check. GFSTATUS
                        ' positions are left untouched. Every other listed name gets a DELETE that
                        ' removes the position only when no referencing column holds its CTPindex.
                        Select Case hCODEPOS.CTPcodename
                            Case "*KM", "*PAR", "*STD", _
                            "ABRUFART", "ABRUFTYP", "ABRUFTYP_GU", _
                            "BERECHNUNGSBASIS", "BERECHTIGUNG", "BEZUGSGROESSE", _
                            "CODEART", "FAELLIGKEIT", "GARANTEART", "GEWUNTGRUPPE", _
                            "MWST", "NUMBERS", "OBJEKTART", "REPORT1", "REPORT2", "STATUS", "VORLAGEN"
                                ' Clearing strSql after the direct delete keeps the generic
                                ' execution block below from also running a statement.
                                hCODEPOS.Delete_CODE_POS(hCODEPOS) : strSql = ""
                            Case "ABZUGSART"
                                ' Example: position ('ABZUGSART', '3') is removed only if none of
                                ' EINBEHALTE_POS.EAPabzugsart, ER_EINBEHALTE.EREabzugsart or
                                ' WVERTRAG_EA.WVEabzugsart holds '3'. The first placeholder takes
                                ' the code name, the second the index.
                                strSql = strSql & "(((CODE_POS left join EINBEHALTE_POS on CODE_POS.CTPindex = EINBEHALTE_POS.EAPabzugsart) left join ER_EINBEHALTE on CODE_POS.CTPindex = ER_EINBEHALTE.EREabzugsart) left join WVERTRAG_EA on CODE_POS.CTPindex = WVERTRAG_EA.WVEabzugsart) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and EINBEHALTE_POS.EAPabzugsart is Null and ER_EINBEHALTE.EREabzugsart is Null and WVERTRAG_EA.WVEabzugsart is Null"
                            Case "ADRESSHERKUNFT"
                                strSql = strSql & "(CODE_POS left join ADRESSE on CODE_POS.CTPindex = ADRESSE.ADquelle) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and ADRESSE.ADquelle is Null"
                            Case "AKTIVITÄTSART"
                                strSql = strSql & "((CODE_POS left join GFALL_AKT on CODE_POS.CTPindex = GFALL_AKT.GFAart) left join GFALL_VORLAGE_AKT on CODE_POS.CTPindex = GFALL_VORLAGE_AKT.GVAart) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and GFALL_AKT.GFAart is Null and GFALL_VORLAGE_AKT.GVAart is Null"
                            Case "ANREDE"
                                strSql = strSql & "(CODE_POS left join ADRESSE on CODE_POS.CTPindex = ADRESSE.ADanrede) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and ADRESSE.ADanrede is Null"
                            Case "ARBEITEN"
                                strSql = strSql & "(CODE_POS left join PROJEKT_AD on CODE_POS.CTPindex = PROJEKT_AD.PJAarbeiten) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and PROJEKT_AD.PJAarbeiten is Null"
                            Case "BERECHNUNG"
                                strSql = strSql & "((CODE_POS left join GEWERKE on CODE_POS.CTPindex = GEWERKE.GEWberechnung) left join GEWERK_VORLAGE_POS on CODE_POS.CTPindex = GEWERK_VORLAGE_POS.GWPberechnung) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and GEWERKE.GEWberechnung is Null and GEWERK_VORLAGE_POS.GWPberechnung is Null"
                            Case "DOKUMENTKLASSE"
                                ' A document class stays while any stored document in MIVILOR
                                ' still has it in STklasse.
                                strSql = strSql & "(CODE_POS left join MIVILOR on CODE_POS.CTPindex = MIVILOR.STklasse) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and MIVILOR.STklasse is Null"
                            Case "EINHEITENART"
                                strSql = strSql & "(CODE_POS left join TOPS on CODE_POS.CTPindex = TOPS.TOPeinheitenart) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and TOPS.TOPeinheitenart is Null"
                            Case "EINHEITENSTATUS"
                                strSql = strSql & "(CODE_POS left join TOPS on CODE_POS.CTPindex = TOPS.TOPehstatus) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and TOPS.TOPehstatus is Null"
                            Case "FAMILIENSTAND"
                                strSql = strSql & "(CODE_POS left join ADRESSE on CODE_POS.CTPindex = ADRESSE.ADfamstand) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and ADRESSE.ADfamstand is Null"
                            Case "FUNKTION"
                                strSql = strSql & "(CODE_POS left join ADRESSE on CODE_POS.CTPindex = ADRESSE.ADfunktion) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and ADRESSE.ADfunktion is Null"
                            Case "GESCHOSS"
                                strSql = strSql & "(CODE_POS left join TOPS on CODE_POS.CTPindex = TOPS.TOPgeschoss) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and TOPS.TOPgeschoss is Null"
                            Case "GEWGRUPPE"
                                strSql = strSql & "((CODE_POS left join GEWERKE on CODE_POS.CTPindex = GEWERKE.GEWgewgruppe) left join GEWERK_VORLAGE_POS on CODE_POS.CTPindex = GEWERK_VORLAGE_POS.GWPgewgruppe) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and GEWERKE.GEWgewgruppe is Null and GEWERK_VORLAGE_POS.GWPgewgruppe is Null"
                            Case "GFSTATUS"
                                ' An empty statement means neither delete path runs, so flagged
                                ' GFSTATUS positions stay flagged and are loaded again on every
                                ' run.
                                strSql = ""
                            Case "KATEGORIE"
                                strSql = strSql & "((CODE_POS left join GFALL on CODE_POS.CTPindex = GFALL.GFkategorie) left join GFALL_VORLAGE on CODE_POS.CTPindex = GFALL_VORLAGE.GVLkategorie) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and GFALL.GFkategorie is Null and GFALL_VORLAGE.GVLkategorie is Null"
                            Case "KOSTENART"
                                strSql = strSql & "((CODE_POS left join GEWERKE on CODE_POS.CTPindex = GEWERKE.GEWkostenart) left join GEWERK_VORLAGE_POS on CODE_POS.CTPindex = GEWERK_VORLAGE_POS.GWPkostenart) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and GEWERKE.GEWkostenart is Null and GEWERK_VORLAGE_POS.GWPkostenart is Null"
                            Case "MÄNGELART"
                                strSql = strSql & "(CODE_POS left join MAENGEL on CODE_POS.CTPindex = MAENGEL.MNGmangelart) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and MAENGEL.MNGmangelart is Null"
                            Case "MEINGENEINHEIT"
                                strSql = strSql & "(CODE_POS left join AR_POS on CODE_POS.CTPindex = AR_POS.ARPmeh) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and AR_POS.ARPmeh is Null"
                            Case "NACHTRAGSART"
                                strSql = strSql & "(CODE_POS left join WVERTRAG_NACHTRAG on CODE_POS.CTPindex = WVERTRAG_NACHTRAG.WVNnachtragsart) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and WVERTRAG_NACHTRAG.WVNnachtragsart is Null"
                            Case "POSITIONSART"
                                strSql = strSql & "((CODE_POS left join AR_POS on CODE_POS.CTPindex = AR_POS.ARPpositionsart) left join KVERTRAG_POS on CODE_POS.CTPindex = KVERTRAG_POS.KVPpositionsart) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and AR_POS.ARPpositionsart is Null and KVERTRAG_POS.KVPpositionsart is Null"
                            Case "PROJEKTART"
                                strSql = strSql & "(CODE_POS left join PROJEKT on CODE_POS.CTPindex = PROJEKT.PJprojektart) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and PROJEKT.PJprojektart is Null"
                            Case "PROJEKTSTATUS"
                                strSql = strSql & "(CODE_POS left join PROJEKT on CODE_POS.CTPindex = PROJEKT.PJprojektstatus) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and PROJEKT.PJprojektstatus is Null"
                            Case "RECHNUNGSART"
                                strSql = strSql & "(CODE_POS left join ER on CODE_POS.CTPindex = ER.ERrechnungsart) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and ER.ERrechnungsart is Null"
                            Case "RECHNUNGSERMITTLUNG"
                                strSql = strSql & "(CODE_POS left join WVERTRAG on CODE_POS.CTPindex = WVERTRAG.WVreermittlung) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and WVERTRAG.WVreermittlung is Null"
                            Case "SONSTFLAECHE"
                                strSql = strSql & "(CODE_POS left join TOPS on CODE_POS.CTPindex = TOPS.TOPsonstflaeche) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and TOPS.TOPsonstflaeche is Null"
                            Case "SORTIERUNG"
                                strSql = strSql & "(CODE_POS left join GFALL on CODE_POS.CTPindex = GFALL.GFsortierung) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and GFALL.GFsortierung is Null"
                            Case "STAATSBÜRGERSCH"
                                strSql = strSql & "(CODE_POS left join ADRESSE on CODE_POS.CTPindex = ADRESSE.ADstaatsb) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and ADRESSE.ADstaatsb is Null"
                            Case "STEUERTYP"
                                ' The KVERTRAG column is spelled KVKstsuertyp and must be used as
                                ' it stands.
                                strSql = strSql & "((CODE_POS left join AR on CODE_POS.CTPindex = AR.ARKsteuertyp) left join KVERTRAG on CODE_POS.CTPindex = KVERTRAG.KVKstsuertyp) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and AR.ARKsteuertyp is Null and KVERTRAG.KVKstsuertyp is Null"
                            Case "TITEL"
                                strSql = strSql & "(CODE_POS left join ADRESSE on CODE_POS.CTPindex = ADRESSE.ADtitel) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and ADRESSE.ADtitel is Null"
                            Case "TITELB"
                                strSql = strSql & "(CODE_POS left join ADRESSE on CODE_POS.CTPindex = ADRESSE.ADtitelB) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and ADRESSE.ADtitelB is Null"
                            Case "VKSTATUS"
                                strSql = strSql & "(CODE_POS left join TOP_STATUS on CODE_POS.CTPindex = TOP_STATUS.TSTvkstatus) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and TOP_STATUS.TSTvkstatus is Null"
                            Case "VERTRAGSART"
                                strSql = strSql & "((CODE_POS left join AR on CODE_POS.CTPindex = AR.ARKvertragsart) left join KVERTRAG on CODE_POS.CTPindex = KVERTRAG.KVKvertragsart) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and AR.ARKvertragsart is Null and KVERTRAG.KVKvertragsart is Null"
                            Case "ZAHLUNGSTERMIN"
                                ' A payment-date code is kept while any of three columns holds it:
                                ' the plan position, the contract's last payment date, or a
                                ' contract position.
                                strSql = strSql & "(((CODE_POS left join ZAHLPLAN_POS on CODE_POS.CTPindex = ZAHLPLAN_POS.ZPPzahlungstermin) left join KVERTRAG on CODE_POS.CTPindex = KVERTRAG.KVKletztzahltermin) left join KVERTRAG_POS on CODE_POS.CTPindex = KVERTRAG_POS.KVPzahlung) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and ZAHLPLAN_POS.ZPPzahlungstermin is Null and KVERTRAG.KVKletztzahltermin is Null and KVERTRAG_POS.KVPzahlung is Null"
                            Case "ZUSENDEKENNZEICHEN"
                                ' Delivery-code values are checked in addresses, group memberships
                                ' and business-case distribution rows.
                                strSql = strSql & "(((CODE_POS left join ADRESSE on CODE_POS.CTPindex = ADRESSE.ADzuskz) left join GRUPPE_MBR on CODE_POS.CTPindex = GRUPPE_MBR.GRMzusendekez) left join GFALL_VTL on CODE_POS.CTPindex = GFALL_VTL.GFVzuskennz) WHERE CODE_POS.CTPcodename = ? and CODE_POS.CTPindex = ? and ADRESSE.ADzuskz is Null and GRUPPE_MBR.GRMzusendekez is Null and GFALL_VTL.GFVzuskennz is Null"
                            ' Any code name not named above is deleted without a usage check. A
                            ' new code table whose values are stored elsewhere therefore needs its
                            ' own Case with a reference check.
                            Case Else
                                hCODEPOS.Delete_CODE_POS(hCODEPOS) : strSql = ""
                        End Select
                        ' Only the reference-checked cases leave text in strSql.
                        If Len(strSql) > 0 Then
                            objCMD = New OleDb.OleDbCommand(strSql, gCnn)
                            ' OleDb binds "?" placeholders by position, so the code name must be
                            ' added before the index, matching the WHERE clause order. The "& ''"
                            ' turns a Nothing value into an empty string.
                            objCMD.Parameters.AddWithValue("?", hCODEPOS.CTPcodename & "")
                            objCMD.Parameters.AddWithValue("?", hCODEPOS.CTPindex & "")
                            ' OleCommand reports failure by returning False. In that case the
                            ' remaining positions and sections are skipped.
                            If Not OleCommand(objCMD, "Reorg CODETABELLE") Then
                                ListText(" FEHLER: Programmabbruch")
                                GoTo Reorg_Exit
                            End If
                        End If
                    Next j
                    ' The figure is the number of flagged positions loaded for this code, taken
                    ' from the list rather than from a statement's row count.
                    ListText(vbTab & oCODEPOS_Liste.Count_CODE_POS & " Sätze gelöscht")
                End If
            Next
        End If
        ' Second pass over the headers. The list is reloaded with a filter so only headers flagged
        ' '*' are visited, and each one is removed through Delete_CODE.
        oCODE_Liste.Load_CODE_Liste("", "WHERE CTKloek = '*'")
        If oCODE_Liste.Count_CODE > 0 Then
            ListText(" Codearten werden reorganisiert ...")
            For i = 1 To oCODE_Liste.Count_CODE
                hCODE = oCODE_Liste.Get_CODE(i)
                ListText(" Code " & hCODE.CTKcodename & " wird gelöscht ...")
                hCODE.Delete_CODE(hCODE)
            Next
            ' The count logged here is again the list size.
            ListText(vbTab & oCODE_Liste.Count_CODE & " Sätze gelöscht")
        End If
        '----------------------------------------------------------------------------------------
        ListText("============================================================")
        ' From here on, rows are removed because their parent row is gone, not because of a flag.
        ' None of these statements sits in a Try, so an OleDbException leaves Reorg at the failing
        ' statement instead of going through Reorg_Exit.
        ListText(" DATEN-SYNCHRONISATION")
        ListText("============================================================")
        ' Three sweeps share one count. A status row goes if its address, unit or project is
        ' missing.
        cText = " TOP_STATUS"
        If gDBsql = "A" Then cText = cText & ".*"
        strSql = "DELETE" & cText & " FROM (TOP_STATUS left join ADRESSE on TOP_STATUS.TSTadnr = ADRESSE.ADadnr) WHERE ADRESSE.ADadnr is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        cntZ = objCMD.ExecuteNonQuery()
        ' Rows with an empty TSTeinheitennr are exempt, as are rows with TSTprojektnr 0 in the
        ' next statement. Example: a row with unit '' and project 0 can only be removed by the
        ' address check above.
        strSql = "DELETE" & cText & " FROM (TOP_STATUS left join TOPS on TOP_STATUS.TSTeinheitennr = TOPS.TOPeinheitennr) WHERE TOP_STATUS.TSTeinheitennr <> '' AND TOPS.TOPeinheitennr is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        cntZ = cntZ + objCMD.ExecuteNonQuery()
        strSql = "DELETE" & cText & " FROM (TOP_STATUS left join PROJEKT on TOP_STATUS.TSTprojektnr = PROJEKT.PJprojektnr) WHERE TOP_STATUS.TSTprojektnr  <> 0 AND PROJEKT.PJprojektnr is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        cntZ = cntZ + objCMD.ExecuteNonQuery()
        If cntZ > 0 Then ListText(" " & cntZ & " Sätze aus TOP_STATUS gelöscht")
        '----------------------------------------------------------------------------------------
        cText = " GRUPPE_MBR"
        If gDBsql = "A" Then cText = cText & ".*"
        ' Runs after the ADRESSE deletion above, so memberships of addresses removed in this run
        ' are included.
        strSql = "DELETE" & cText & " FROM (GRUPPE_MBR left join ADRESSE on GRUPPE_MBR.GRMadnr = ADRESSE.ADadnr) WHERE ADRESSE.ADadnr is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        cntZ = objCMD.ExecuteNonQuery()
        If cntZ > 0 Then ListText(" " & cntZ & " Sätze aus GRUPPE_MBR gelöscht")
        '----------------------------------------------------------------------------------------
        cText = " AR_POS"
        If gDBsql = "A" Then cText = cText & ".*"
        ' Picks up the positions of invoices deleted in the first AR section.
        strSql = "DELETE" & cText & " FROM (AR_POS left join AR on AR_POS.ARParechnungsnr = AR.ARKarechnungsnr) WHERE AR.ARKarechnungsnr is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        cntZ = objCMD.ExecuteNonQuery()
        If cntZ > 0 Then ListText(" " & cntZ & " Sätze aus AR_POS gelöscht")
        '----------------------------------------------------------------------------------------
        cText = " GFALL_MG"
        If gDBsql = "A" Then cText = cText & ".*"
        ' GFALL_MG has two parents: a row goes if either its business case or, in the next
        ' statement, its defect is missing. Each statement logs separately, so two lines with the
        ' same text are possible.
        strSql = "DELETE" & cText & " FROM (GFALL_MG left join GFALL on GFALL_MG.GFMgfnummer = GFALL.GFgfnummer) WHERE GFALL.GFgfnummer is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        cntZ = objCMD.ExecuteNonQuery()
        If cntZ > 0 Then ListText(" " & cntZ & " Sätze aus GFALL_MG gelöscht")
        cText = " GFALL_MG"
        If gDBsql = "A" Then cText = cText & ".*"
        strSql = "DELETE" & cText & " FROM (GFALL_MG left join MAENGEL on GFALL_MG.GFMmangelid = MAENGEL.MNGid) WHERE MAENGEL.MNGid is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        cntZ = objCMD.ExecuteNonQuery()
        If cntZ > 0 Then ListText(" " & cntZ & " Sätze aus GFALL_MG gelöscht")
        '----------------------------------------------------------------------------------------
        cText = " ZAHLUNG"
        If gDBsql = "A" Then cText = cText & ".*"
        ' ZLGart decides the parent. 'T' rows belong to KVERTRAG through ZLGvertragsnr, all others
        ' to AR through ZLGarechnungsnr. A null ZLGart satisfies neither "<> 'T'" nor "= 'T'"
        ' under SQL null comparison, so such rows are left by both statements.
        strSql = "DELETE" & cText & " FROM (ZAHLUNG left join AR on ZAHLUNG.ZLGarechnungsnr = AR.ARKarechnungsnr) WHERE ZAHLUNG.ZLGart <> 'T' AND AR.ARKarechnungsnr is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        cntZ = objCMD.ExecuteNonQuery()
        If cntZ > 0 Then ListText(" " & cntZ & " Sätze aus ZAHLUNG gelöscht")
        cText = " ZAHLUNG"
        If gDBsql = "A" Then cText = cText & ".*"
        strSql = "DELETE" & cText & " FROM (ZAHLUNG left join KVERTRAG on ZAHLUNG.ZLGvertragsnr = KVERTRAG.KVKvertragsnr) WHERE ZAHLUNG.ZLGart = 'T' AND KVERTRAG.KVKvertragsnr is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        cntZ = objCMD.ExecuteNonQuery()
        If cntZ > 0 Then ListText(" " & cntZ & " Sätze aus ZAHLUNG gelöscht")
        '----------------------------------------------------------------------------------------
        cText = " KVERTRAG_TOP"
        If gDBsql = "A" Then cText = cText & ".*"
        ' Units, positions and the KVERTRAG_BG rows below are all tied to KVERTRAG through their
        ' vertragsnr column.
        strSql = "DELETE" & cText & " FROM (KVERTRAG_TOP left join KVERTRAG on KVERTRAG_TOP.KVTvertragsnr = KVERTRAG.KVKvertragsnr) WHERE KVERTRAG.KVKvertragsnr is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        cntZ = objCMD.ExecuteNonQuery()
        If cntZ > 0 Then ListText(" " & cntZ & " Sätze aus KVERTRAG_TOP gelöscht")
        '----------------------------------------------------------------------------------------
        cText = " KVERTRAG_POS"
        If gDBsql = "A" Then cText = cText & ".*"
        strSql = "DELETE" & cText & " FROM (KVERTRAG_POS left join KVERTRAG on KVERTRAG_POS.KVPvertragsnr = KVERTRAG.KVKvertragsnr) WHERE KVERTRAG.KVKvertragsnr is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        cntZ = objCMD.ExecuteNonQuery()
        If cntZ > 0 Then ListText(" " & cntZ & " Sätze aus KVERTRAG_POS gelöscht")
        cText = " KVERTRAG_BG"
        If gDBsql = "A" Then cText = cText & ".*"
        strSql = "DELETE" & cText & " FROM (KVERTRAG_BG left join KVERTRAG on KVERTRAG_BG.KVBvertragsnr = KVERTRAG.KVKvertragsnr) WHERE KVERTRAG.KVKvertragsnr is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        cntZ = objCMD.ExecuteNonQuery()
        If cntZ > 0 Then ListText(" " & cntZ & " Sätze aus KVERTRAG_BG gelöscht")
        '----------------------------------------------------------------------------------------
        cText = " GFALL_VTL"
        If gDBsql = "A" Then cText = cText & ".*"
        ' Removes distribution rows of business cases that no longer exist.
        strSql = "DELETE" & cText & " FROM (GFALL_VTL left join GFALL on GFALL_VTL.GFVgfnummer = GFALL.GFgfnummer) WHERE GFALL.GFgfnummer is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        cntZ = objCMD.ExecuteNonQuery()
        If cntZ > 0 Then ListText(" " & cntZ & " Sätze aus GFALL_VTL gelöscht")
        '----------------------------------------------------------------------------------------
        cText = " GFALL_AKT"
        If gDBsql = "A" Then cText = cText & ".*"
        ' Activities of business cases that no longer exist.
        strSql = "DELETE" & cText & " FROM (GFALL_AKT left join GFALL on GFALL_AKT.GFAgfnummer = GFALL.GFgfnummer) WHERE GFALL.GFgfnummer is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        cntZ = objCMD.ExecuteNonQuery()
        If cntZ > 0 Then ListText(" " & cntZ & " Sätze aus GFALL_AKT gelöscht")
        '----------------------------------------------------------------------------------------
        cText = " GFALL_VORLAGE_AKT"
        If gDBsql = "A" Then cText = cText & ".*"
        ' Activities of templates removed by the GFALL_VORLAGE section or by earlier runs.
        strSql = "DELETE" & cText & " FROM (GFALL_VORLAGE_AKT left join GFALL_VORLAGE on GFALL_VORLAGE_AKT.GVAgfvorlagenr = GFALL_VORLAGE.GVLgfvorlagenr) WHERE GFALL_VORLAGE.GVLgfvorlagenr is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        cntZ = objCMD.ExecuteNonQuery()
        If cntZ > 0 Then ListText(" " & cntZ & " Sätze aus GFALL_VORLAGE_AKT gelöscht")
        '----------------------------------------------------------------------------------------
        Dim lstNr As New SortedList
        ' Selects cases that carry a contract number and a description starting with
        ' 'Kaufvertrag', but to which no KVERTRAG row points back through KVKkvgfnummer.
        strSql = "SELECT GFALL.GFgfnummer " & _
                "FROM (GFALL left join KVERTRAG on GFALL.GFgfnummer = KVERTRAG.KVKkvgfnummer) " & _
                "WHERE GFALL.GFkvertragsnr <> 0 AND GFALL.GFbezeichnung like 'Kaufvertrag%' AND KVERTRAG.KVKvertragsnr is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        rstR = objCMD.ExecuteReader()
        cntZ = 0
        Do While rstR.Read
            cntZ = cntZ + 1
            lstNr.Add(cntZ, CheckDBNull(rstR("GFgfnummer"), enumObjectType.ClngObj))
        Loop
        rstR.Close()
        lngN = lstNr.Count
        For cntZ = 1 To lngN
            ' Each collected number is handed to Geschäftsfall_löschen one at a time.
            Geschäftsfall_löschen(lstNr(cntZ), 0)
        Next
        ' The logged figure is the number of collected IDs.
        If lstNr.Count > 0 Then ListText(" " & lstNr.Count & " Sätze aus GFALL gelöscht (Kaufverträge)")
        '----------------------------------------------------------------------------------------
        lstNr.Clear()
        ' Restricted to cases with GFgfvorlagenr -1 whose description starts with one of the ten
        ' listed prefixes, since LIKE 'x%' is a prefix match. A case survives while any AR row
        ' holds it in ARKgfnummer.
        strSql = "SELECT GFALL.GFgfnummer " & _
                "FROM (GFALL left join AR on GFALL.GFgfnummer = AR.ARKgfnummer) " & _
                "WHERE GFALL.GFgfvorlagenr = -1 AND " & _
                        "(GFALL.GFbezeichnung like 'Zahlungsanforderung%' OR " & _
                        "GFALL.GFbezeichnung like 'Investorenrechnung%' OR " & _
                        "GFALL.GFbezeichnung like 'Rechnungsbeleg%' OR " & _
                        "GFALL.GFbezeichnung like 'Teilrechnung%' OR " & _
                        "GFALL.GFbezeichnung like 'Schlussrechnung%' OR " & _
                        "GFALL.GFbezeichnung like 'Abruf Bankgarantie%' OR " & _
                        "GFALL.GFbezeichnung like 'Gutschrift%' OR " & _
                        "GFALL.GFbezeichnung like 'Mehrpreisrechnung%' OR " & _
                        "GFALL.GFbezeichnung like 'GU Teilrechnung%' OR " & _
                        "GFALL.GFbezeichnung like 'GU Schlussrechnung%') AND " & _
                        "AR.ARKarechnungsnr is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        rstR = objCMD.ExecuteReader()
        cntZ = 0
        Do While rstR.Read
            cntZ = cntZ + 1
            lstNr.Add(cntZ, CheckDBNull(rstR("GFgfnummer"), enumObjectType.ClngObj))
        Loop
        rstR.Close()
        lngN = lstNr.Count
        For cntZ = 1 To lngN
            Geschäftsfall_löschen(lstNr(cntZ), 0)
        Next
        If lstNr.Count > 0 Then ListText(" " & lstNr.Count & " Sätze aus GFALL gelöscht (Ausgangsrechnungen)")
        '----------------------------------------------------------------------------------------
        lstNr.Clear()
        ' WVERTRAG is joined twice, so a case stays when it is referenced from either WVgfnummer
        ' or WVgfnummer2.
        strSql = "SELECT GFALL.GFgfnummer " & _
                "FROM ((GFALL left join WVERTRAG on GFALL.GFgfnummer = WVERTRAG.WVgfnummer)  " & _
                            " left join WVERTRAG as WVERTRAG1 on GFALL.GFgfnummer = WVERTRAG1.WVgfnummer2) " & _
                "WHERE GFALL.GFwvertragsnr <> 0 AND GFALL.GFbezeichnung like 'Werkvertrag%' AND WVERTRAG.WVwvnr is Null AND WVERTRAG1.WVwvnr is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        rstR = objCMD.ExecuteReader()
        cntZ = 0
        Do While rstR.Read
            cntZ = cntZ + 1
            lstNr.Add(cntZ, CheckDBNull(rstR("GFgfnummer"), enumObjectType.ClngObj))
        Loop
        rstR.Close()
        lngN = lstNr.Count
        For cntZ = 1 To lngN
            Geschäftsfall_löschen(lstNr(cntZ), 0)
        Next
        If lstNr.Count > 0 Then ListText(" " & lstNr.Count & " Sätze aus GFALL gelöscht (Werkverträge)")
        '----------------------------------------------------------------------------------------
        lstNr.Clear()
        ' Incoming-invoice cases are matched against ER.ERgfnummer2. A null ERposnr after the left
        ' join means no ER row matched.
        strSql = "SELECT GFALL.GFgfnummer " & _
                "FROM (GFALL left join ER on GFALL.GFgfnummer = ER.ERgfnummer2) " & _
                "WHERE GFALL.GFgfvorlagenr = -1 AND GFALL.GFbezeichnung like 'Eingangsrechnung%' AND ER.ERposnr is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        rstR = objCMD.ExecuteReader()
        cntZ = 0
        Do While rstR.Read
            cntZ = cntZ + 1
            lstNr.Add(cntZ, CheckDBNull(rstR("GFgfnummer"), enumObjectType.ClngObj))
        Loop
        rstR.Close()
        lngN = lstNr.Count
        For cntZ = 1 To lngN
            Geschäftsfall_löschen(lstNr(cntZ), 0)
        Next
        If lstNr.Count > 0 Then ListText(" " & lstNr.Count & " Sätze aus GFALL gelöscht (Eingangsrechnungen)")
        '----------------------------------------------------------------------------------------
        lstNr.Clear()
        ' Payment-release cases use ER.ERgfnummer instead of ERgfnummer2. The null test on ERposnr
        ' works the same way.
        strSql = "SELECT GFALL.GFgfnummer " & _
                "FROM (GFALL left join ER on GFALL.GFgfnummer = ER.ERgfnummer) " & _
                "WHERE GFALL.GFgfvorlagenr = -1 AND GFALL.GFbezeichnung like 'Zahlungsfreigabe%' AND ER.ERposnr is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        rstR = objCMD.ExecuteReader()
        cntZ = 0
        Do While rstR.Read
            cntZ = cntZ + 1
            lstNr.Add(cntZ, CheckDBNull(rstR("GFgfnummer"), enumObjectType.ClngObj))
        Loop
        rstR.Close()
        lngN = lstNr.Count
        For cntZ = 1 To lngN
            Geschäftsfall_löschen(lstNr(cntZ), 0)
        Next
        If lstNr.Count > 0 Then ListText(" " & lstNr.Count & " Sätze aus GFALL gelöscht (Zahlungsfreigaben)")
        '----------------------------------------------------------------------------------------
        lstNr.Clear()
        ' Every case without a single distribution row is collected, whatever its description or
        ' template number.
        strSql = "SELECT GFALL.GFgfnummer " & _
                "FROM GFALL left join GFALL_VTL on GFALL.GFgfnummer = GFALL_VTL.GFVgfnummer " & _
                "WHERE GFALL_VTL.GFVgfnummer is Null"
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        rstR = objCMD.ExecuteReader()
        cntZ = 0
        Do While rstR.Read
            cntZ = cntZ + 1
            lstNr.Add(cntZ, CheckDBNull(rstR("GFgfnummer"), enumObjectType.ClngObj))
        Loop
        rstR.Close()
        lngN = lstNr.Count
        For cntZ = 1 To lngN
            Geschäftsfall_löschen(lstNr(cntZ), 0)
        Next
        If lstNr.Count > 0 Then ListText(" " & lstNr.Count & " Sätze aus GFALL gelöscht (ohne Verteiler)")
        '----------------------------------------------------------------------------------------
        Dim strCmpDate As String
        If gDBsql = "S" Then
            ' For gDBsql "S" the cut-off is written in the current culture's short date pattern
            ' inside quotes.
            strCmpDate = DateAdd(DateInterval.Month, -6, Now).ToShortDateString
            strSql = "UPDATE GFALL SET GFbemerkung = '' WHERE (GFgfvorlagenr = -3 or GFgfvorlagenr = -2) AND GFdatum < '" & strCmpDate & "'"
        Else
            ' Otherwise the invariant culture gives month/day/year. The '#' characters are not
            ' date specifiers, so they are copied through and produce a #-delimited literal
            ' regardless of regional settings.
            strCmpDate = DateAdd(DateInterval.Month, -6, Now).ToString("#MM/dd/yyyy#", System.Globalization.DateTimeFormatInfo.InvariantInfo)
            strSql = "UPDATE GFALL SET GFbemerkung = '' WHERE (GFgfvorlagenr = -3 or GFgfvorlagenr = -2) AND GFdatum < " & strCmpDate
        End If
        objCMD = New OleDb.OleDbCommand(strSql, gCnn)
        ' Only GFbemerkung is emptied. The rows themselves stay, which is why the log calls them
        ' condensed rather than deleted.
        cntZ = objCMD.ExecuteNonQuery
        If cntZ > 0 Then ListText(" " & cntZ & " Sätze aus GFALL verdichtet (Emails)")
' Reached both after the last step and from every GoTo in the first phase, so the closing banner
' always follows the last logged line.
Reorg_Exit:
        ListText("============================================================")
        ListText(" REORGANISATION ENDE")
    End Sub

    ''' <summary>
    ''' Selecting the new item scrolls it into view. ListBox selects the first equal item, so a
    ''' repeated text such as the banner line highlights its earlier occurrence instead. Refresh
    ''' repaints at once because Reorg runs on the UI thread without yielding. Each line also goes
    ''' to PelvetorLog under the tag "REORG".
    ''' </summary>
    Private Sub ListText(ByVal nText As String)
        ListBox.Items.Add(nText)
        ListBox.SelectedItem = nText
        ListBox.Refresh()
        PelvetorLog(nText, "REORG")
    End Sub

    ''' <summary>
    ''' On "Start" the reorganisation runs synchronously under a wait cursor, and the caption then
    ''' changes to "OK". Any later click, with any caption other than "Start", disposes the form.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If cmdOK.Text = "Start" Then
            Me.Cursor = Cursors.WaitCursor
            Reorg()
            Me.Cursor = Cursors.Default
            cmdOK.Text = "OK"
        Else
            MyBase.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Trades are visited in project, baulos, group and trade-number order. For each trade, its
    ''' nine vs/re/za totals are zeroed and saved first, and then every WVERTRAG and ER with the
    ''' same four keys is re-saved through its Update method.
    ''' </summary>
    Private Sub Gewerke_rechnen()
        Dim hGewerkeListe As New GEWERKEListe
        Dim hGewerke As New GEWERKE
        Dim hWVERTRAGListe As New WVERTRAGListe
        Dim hWVERTRAG As New WVERTRAG
        Dim hERListe As New ERListe
        Dim hER As New ER
        Dim i As Int64
        Dim j As Int64

        ListText("Gewerkeplan aktualisieren ... ")
        hGewerkeListe.Load_GEWERKE_Liste("", "ORDER BY GEWprojektnr, GEWbaulos, GEWgewgruppe, GEWgewerknr")
        If hGewerkeListe.Count_GEWERKE > 0 Then
            For i = 1 To hGewerkeListe.Count_GEWERKE
                hGewerke = hGewerkeListe.Get_GEWERKE(i)
                ListText("Projekt " & hGewerke.GEWprojektnr & " Gewerk " & hGewerke.GEWgewgruppe & "." & hGewerke.GEWgewerknr)
                ' Netto, USt and brutto are cleared for each of the vs, re and za groups before
                ' Update_GEWERKE writes the trade back.
                hGewerke.GEWvs_netto = 0 : hGewerke.GEWre_netto = 0 : hGewerke.GEWza_netto = 0
                hGewerke.GEWvs_ust = 0 : hGewerke.GEWre_ust = 0 : hGewerke.GEWza_ust = 0
                hGewerke.GEWvs_brutto = 0 : hGewerke.GEWre_brutto = 0 : hGewerke.GEWza_brutto = 0
                hGewerke.Update_GEWERKE(hGewerke)
                ' The project number goes in unquoted, while baulos, group and trade number are
                ' quoted strings.
                hWVERTRAGListe.Load_WVERTRAG_Liste("", "WHERE WVprojektnr = " & hGewerke.GEWprojektnr & " AND WVbaulos = '" & hGewerke.GEWbaulos & "' AND WVgewgruppe = '" & hGewerke.GEWgewgruppe & "' AND WVgewerknr = '" & hGewerke.GEWgewerknr & "'")
                For j = 1 To hWVERTRAGListe.Count_WVERTRAG
                    hWVERTRAG = hWVERTRAGListe.Get_WVERTRAG(j)
                    hWVERTRAG.Update_WVERTRAG(hWVERTRAG, "")
                Next j
                ' The ER selection uses the same four keys as the work-contract selection above.
                hERListe.Load_ER_Liste("", "WHERE ERprojektnr = " & hGewerke.GEWprojektnr & " AND ERbaulos = '" & hGewerke.GEWbaulos & "' AND ERgewgruppe = '" & hGewerke.GEWgewgruppe & "' AND ERgewerknr = '" & hGewerke.GEWgewerknr & "'", False)
                For j = 1 To hERListe.Count_ER
                    hER = hERListe.Get_ER(j)
                    hER.Update_ER(hER)
                Next j
            Next i
        End If
    End Sub
End Class
