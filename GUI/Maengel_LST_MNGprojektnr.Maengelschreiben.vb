' Builds a defect notice for the defects selected in UltraGrid1 and files it as a new business
' case (GF), whose record id mGFid ties every written row together. The kind code in rCTP.CTPtxt6
' picks the recipient address and which date and user fields are stamped on each defect. If
' rCTP.CTPtxt3 names a report, the defects are first staged in ZREPORT17 with the new stamps
' applied in memory, rendered to a PDF, copied into the file store and linked to the case. The
' stamps are then saved per defect, the GFALL header is inserted, and control ends either in the
' business case detail dialog or in the mail dialog with gathered attachments. Grid rows map to
' mMAENGELListe by ListIndex + 1, and the project comes from rPJ and lMNGprojektnr.
Imports GBO
Imports VELLENIA

Partial Public Class Maengel_LST_MNGprojektnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' nADNRk is the recipient for kind "1" and nADNRf for any kind other than "1" to "3"; nFrist
    ''' is only stored for kinds "4" and "5"; nStatus, when non-empty, is written to MNGarchiviert
    ''' in the dialog path only; nEmail chooses between the dialog path and the mail path.
    ''' </summary>
    Private Sub Maengelschreiben(nADNRf As Long, nADNRk As Long, rCTP As CODE_POS, nDatum As Date, nFrist As Date, nStatus As String, nEmail As Boolean)
        Dim mGFid As Long
        Dim cRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim rMG As New MAENGEL
        Dim nA As Long
        Dim i As Long

        Dim nArt = rCTP.CTPtxt6
        Dim nName = rCTP.CTPtxt2

        Try
            Trace.WriteLine("MG: Start")
            Me.Cursor = Cursors.WaitCursor
            Select Case nArt
                Case "1" : nA = nADNRk
                Case "2" : nA = rPJ.PJadbauleiter
                Case "3" : nA = rPJ.PJadhausverwaltung
                Case Else : nA = nADNRf
            End Select
            Dim rAD As New ADRESSE
            rAD = rAD.Read_ADRESSE(nA, False)
            ' A failed read leaves an empty ADRESSE, so later uses of rAD.ADsube still have an
            ' object to read from.
            If rAD Is Nothing Then rAD = New ADRESSE()
            If nArt = "1" Then
                A_BO.ADdsgvo_Check(rAD, False)
            End If
            ' The id is reserved before anything is written so the PDF file name, document link,
            ' recipient row, defect links and GFALL header share it, and the Catch handler can
            ' delete the case by it.
            mGFid = A_BO.GetNewRecordID("GF")

            ' Without a report name, no PDF, MIVILOR or DOK_GF row is created and the mail path
            ' attaches only stored documents.
            If Len(rCTP.CTPtxt3) > 0 Then
                Trace.WriteLine("MG: Report=" & rCTP.CTPtxt3)
                ' The staging table is emptied completely, so the report sees only the rows
                ' inserted by this run.
                A_BO.Delete_ALL("ZREPORT17", "1=1")

                For Each cRow In UltraGrid1.Selected.Rows

                    ' ListIndex is zero-based while Get_MAENGEL is one-based: grid row 0 reads
                    ' list item 1.
                    rMG = mMAENGELListe.Get_MAENGEL(cRow.ListIndex + 1)
                    '----------------------------------------------------------------------->>
                    Select Case nArt
                        ' These stamps mirror the second loop but only change the in-memory
                        ' object, so the printed report already shows the new date; they are saved
                        ' further down.
                        Case "1"
                            rMG.MNGfd8 = nDatum
                            rMG.MNGfu8 = syKonstanten.gWinUser
                        Case "2"
                            rMG.MNGfd7 = nDatum
                            rMG.MNGfu7 = syKonstanten.gWinUser
                            rMG.MNGfa7 = "ÖBA"
                        Case "3"
                            rMG.MNGfd7 = nDatum
                            rMG.MNGfu7 = syKonstanten.gWinUser
                            rMG.MNGfa7 = "HV"
                        Case "4"
                            rMG.MNGfd1 = nDatum
                            rMG.MNGfu1 = syKonstanten.gWinUser
                            rMG.MNGfr1 = nFrist
                        Case "5"
                            rMG.MNGfd2 = nDatum
                            rMG.MNGfu2 = syKonstanten.gWinUser
                            rMG.MNGfr2 = nFrist
                        Case "6"
                            rMG.MNGfu3 = syKonstanten.gWinUser
                            rMG.MNGfd3 = nDatum
                    End Select
                    '-------------------------------------------------------------------------
                    Dim rZ17 As New ZREPORT17
                    With rZ17
                        ' Each defect is staged once as Art "1" for list CTPtxt4 and, when CTPtxt5
                        ' is set, inserted a second time as Art "2" for list CTPtxt5.
                        .Art = "1"
                        .Liste = rCTP.CTPtxt4
                        .MNGprojektnr = rMG.MNGprojektnr
                        .MNGmangelid = rMG.MNGid
                        .MNGadnr = nA
                        .MNGadsube = rMG._ADsubeU
                        ' The contact comes from MNGadnr when it is positive, otherwise from
                        ' MNGadnrEH; non-empty email and phone values are appended on new lines,
                        ' so a name with only a firm phone yields two lines.
                        If rMG.MNGadnr > 0 Then
                            Dim oAdr As New GBO.Adresse_aufbereitet(rMG.MNGadnr, "P", False, True)
                            .MNGkontakt = oAdr.aaNameoA & IIf(oAdr.aaEmail <> "", vbNewLine & oAdr.aaEmail, "") & IIf(oAdr.aaTelefon <> "", vbNewLine & oAdr.aaTelefon, "") & IIf(oAdr.aaTelefonFirma <> "", vbNewLine & oAdr.aaTelefonFirma, "")
                        Else
                            Dim oAdr As New GBO.Adresse_aufbereitet(rMG.MNGadnrEH, "P", False, True)
                            .MNGkontakt = oAdr.aaNameoA & IIf(oAdr.aaEmail <> "", vbNewLine & oAdr.aaEmail, "") & IIf(oAdr.aaTelefon <> "", vbNewLine & oAdr.aaTelefon, "") & IIf(oAdr.aaTelefonFirma <> "", vbNewLine & oAdr.aaTelefonFirma, "")
                        End If
                        ' For example group "03", number "12" and description "Maler" give "03.12
                        ' - Maler"; an empty group gives an empty text.
                        .MNGarbeiten = IIf(rMG.MNGgewgruppe <> "", Trim(rMG.MNGgewgruppe & "." & rMG.MNGgewerknr) & " - " & rMG._GEWbezeichnung, "")
                        .MNGlage = rMG.MNGlage
                        .MNGeinheitennr = rMG.MNGeinheitennr
                        .MNGgeschoss = A_BO.LadeCodebezeichnung("GESCHOSS", rMG.MNGgeschoss, "A")
                        .MNGraum = A_BO.LadeCodebezeichnung("RAUM", rMG.MNGraum, "A")
                        .MNGart = A_BO.LadeCodebezeichnung("MÄNGELART", rMG.MNGmangelart, "A")
                        .MNGart2 = ""
                        .MNGbeschreibung = rMG.MNGbeschreibung
                        .MNGkurztext = rMG.MNGkurztext
                        .MNGerda = rMG.MNGerda.ToShortDateString
                        ' Dates not after 1 January 1900 count as unset, and the staged field
                        ' keeps its default.
                        If rMG.MNGfd1 > #1/1/1900# Then .MNGfd1 = rMG.MNGfd1.ToShortDateString
                        If rMG.MNGfr1 > #1/1/1900# Then .MNGfr1 = rMG.MNGfr1.ToShortDateString
                        If rMG.MNGfd2 > #1/1/1900# Then .MNGfd2 = rMG.MNGfd2.ToShortDateString
                        If rMG.MNGfr2 > #1/1/1900# Then .MNGfr2 = rMG.MNGfr2.ToShortDateString
                        If rMG.MNGfd3 > #1/1/1900# Then .MNGfd3 = rMG.MNGfd3.ToShortDateString
                        If rMG.MNGfd4 > #1/1/1900# Then .MNGfd4 = rMG.MNGfd4.ToShortDateString
                        If rMG.MNGfd5 > #1/1/1900# Then .MNGfd5 = rMG.MNGfd5.ToShortDateString
                        If rMG.MNGfd6 > #1/1/1900# Then .MNGfd6 = rMG.MNGfd6.ToShortDateString
                        If rMG.MNGfd7 > #1/1/1900# Then .MNGfd7 = rMG.MNGfd7.ToShortDateString
                        If rMG.MNGfd8 > #1/1/1900# Then .MNGfd8 = rMG.MNGfd8.ToShortDateString
                        Trace.WriteLine("MG: INSERT Z17 - " & .MNGadsube)
                        .Insert_ZREPORT17(rZ17)
                        If Len(rCTP.CTPtxt5) > 0 Then
                            .Art = "2"
                            .Liste = rCTP.CTPtxt5
                            .Insert_ZREPORT17(rZ17)
                        End If
                    End With

                Next

                ' With mGFid 4711 the PDF goes to the temp folder as "4711_" followed by the
                ' notice name and ".pdf".
                Dim nReport As String = syKonstanten.gTempPath & "\" & CStr(mGFid) & "_" & nName & ".pdf"
                Trace.WriteLine("MG: Output= " & nReport)

                Me.Cursor = Cursors.WaitCursor
                ' The address text of the project's PJadbauherr is passed as the report's first
                ' argument.
                Dim nTextBK As String = ADRESSE.GetF_ADsube(rPJ.PJadbauherr, False)

                Try
                    Dim oReportViewer As New ReportViewer()

                    oReportViewer.Text = "Druck " & nName
                    ' In "ExportPDF" mode the report is written to nReport, which the FileCopy
                    ' below depends on; the project number and name are passed as "number | name".
                    oReportViewer.ReportShow(nTextBK, Nothing, rCTP.CTPtxt3, rCTP.CTPtxt4, CStr(rPJ.PJprojektnr) & " | " & rPJ.PJname, "", "", "", "ExportPDF", "", "", nReport, "")
                Catch ex As Exception
                    ' Leaving here happens before any GF record is written; the Finally block
                    ' still clears the selection and restores the cursor.
                    MsgBox(ex.ToString, MsgBoxStyle.Critical, "PDF-Report erstellen")
                    Exit Sub
                End Try

                Dim mSTid = A_BO.GetNewRecordID("ST")
                ' A second id from the "ST" sequence names the stored copy together with the
                ' project and case ids.
                Dim nFN = syFunktionen.CreateFileName(lMNGprojektnr, mGFid, mSTid, "MG", nName)
                Trace.WriteLine("MG: Ablage= " & nFN & ".pdf")
                FileCopy(nReport, syKonstanten.gFilePath & nFN & ".pdf")

                Dim rST As New MIVILOR

                With rST
                    .STstoreid = mSTid
                    .STtitel = nName
                    .STklasse = "0"
                    .STprev = 0
                    .STnext = 0
                    .STrevision = 0
                    .STdatum = Now
                    .STfilesize = 0
                    .STfilename = nFN & ".pdf"
                    .STfiletype = "pdf"
                    ' A failed insert returns without updating any defect or writing the case
                    ' header.
                    If rST.Insert_MIVILOR(rST) = False Then Exit Sub
                End With

                Dim rDGF As New DOK_GF
                With rDGF
                    .DGFgfnummer = mGFid
                    .DGFstoreid = mSTid
                    ' This link is what the mail path later finds when it loads documents WHERE
                    ' DGFgfnummer equals mGFid.
                    If .Insert_DOK_GF(rDGF) = False Then Exit Sub
                End With
            End If

            '----------------------------------------------------> GFALL VTL erzeugen
            If nA > 0 Then
                ' A recipient row is written only when the chosen address number is positive; its
                ' sort key is the address's ADsube.
                Dim rVTL As New GFALL_VTL
                With rVTL
                    .GFVgfnummer = mGFid
                    .GFVadnr = nA
                    .GFVprojektnr = lMNGprojektnr
                    .GFVkvertragsnr = 0
                    .GFVzuskennz = "P"
                    .GFVsort = rAD.ADsube
                    .GFVkopie = 0
                    .Insert_GFALL_VTL(rVTL)
                End With
            End If
            '--------------------------------------------------------

            i = 0
            For Each cRow In UltraGrid1.Selected.Rows
                i = i + 1
                rMG = mMAENGELListe.Get_MAENGEL(cRow.ListIndex + 1)
                '----------------------------------------------------->>
                Dim rBLG As New GFALL_MG
                ' Each defect is linked to the case together with the kind code; the mail path
                ' deletes these links again if the mail dialog is exited.
                With rBLG
                    .GFMgfnummer = mGFid
                    .GFMart = nArt
                    .GFMmangelid = rMG.MNGid
                    .Insert_GFALL_MG(rBLG)
                End With
                '----------------------------------------------------------->
                Select Case nArt
                    Case "1"
                        rMG.MNGfd8 = nDatum
                        rMG.MNGfu8 = syKonstanten.gWinUser
                    Case "2"
                        rMG.MNGfd7 = nDatum
                        rMG.MNGfu7 = syKonstanten.gWinUser
                        rMG.MNGfa7 = "ÖBA"
                        ' Kinds "2" and "3" also set the responsible area, which the report pass
                        ' above did not.
                        rMG.MNGzustbereich = nCodeOEBA
                    Case "3"
                        rMG.MNGfd7 = nDatum
                        rMG.MNGfu7 = syKonstanten.gWinUser
                        rMG.MNGfa7 = "HV"
                        rMG.MNGzustbereich = nCodeHV
                    Case "4"
                        rMG.MNGfd1 = nDatum
                        rMG.MNGfu1 = syKonstanten.gWinUser
                        rMG.MNGfr1 = nFrist
                    Case "5"
                        rMG.MNGfd2 = nDatum
                        rMG.MNGfu2 = syKonstanten.gWinUser
                        rMG.MNGfr2 = nFrist
                    Case "6"
                        rMG.MNGfu3 = syKonstanten.gWinUser
                        rMG.MNGfd3 = nDatum
                End Select
                rMG.Update_MAENGEL_md(rMG)
            Next

            Dim rGF As New GFALL
            rGF.GFgfnummer = mGFid
            rGF.GFkategorie = "0"
            rGF.GFgfvorlagenr = -5
            rGF.GFbezeichnung = nName & " " & rAD.ADsube
            rGF.GFprojektnr = lMNGprojektnr
            ' Unit number and defect id of the case are taken from the first selected row only.
            rGF.GFeinheitennr = mMAENGELListe.Get_MAENGEL(UltraGrid1.Selected.Rows(0).ListIndex + 1).MNGeinheitennr
            rGF.GFmangelId = mMAENGELListe.Get_MAENGEL(UltraGrid1.Selected.Rows(0).ListIndex + 1).MNGid
            rGF.GFsortierung = "0"
            rGF.GFstatus = "PGM"
            rGF.GFlink = ""
            rGF.GFvbez = nName
            rGF.GFdatum = nDatum.Date
            rGF.GFdocs = 1
            rGF.GFklasse = "0"
            rGF.GFAart = "EM"
            rGF.GFAvorlage = rCTP.CTPtxt1
            rGF.GFApgm = ""
            rGF.GFAstoreid = 0
            rGF.GFAjournal = -1
            rGF.Insert_GFALL(rGF)

            Dim rGFD As New GFALL_DTL
            '------------------------------------------KEIN EMAIL
            If nEmail = False Then
                ' Without mail, the reloaded case is shown in a modal detail window; if it is
                ' exited, the whole case is deleted and no status is applied.
                Me.Cursor = Cursors.Default
                rGF = rGF.Read_GFALL(mGFid)
                rGFD.GFALL_DTL_show("", New GFALL_Args(rGF), False)
                Dim oFW As New FormWindow()
                oFW.Controls.Add(rGFD)
                oFW.Text = "   Neuanlage"
                oFW.ShowDialog()
                oFW.Dispose()
                If syKonstanten.gCmdRC = "exit" Then
                    A_BO.Geschäftsfall_löschen(mGFid, 0)
                    Exit Sub
                End If
                '--------------------------------------- Status geben
                If Len(nStatus) > 0 Then
                    For Each cRow In UltraGrid1.Selected.Rows
                        rMG = mMAENGELListe.Get_MAENGEL(cRow.ListIndex + 1)
                        rMG.MNGarchiviert = nStatus
                        rMG.Update_MAENGEL_Status(rMG)
                    Next
                End If
                ' A document produced in the detail dialog is opened for viewing.
                If rGFD.GFdokument <> "" Then
                    Me.Cursor = Cursors.WaitCursor
                    syFunktionen.P_OpenFile(rGFD.GFdokument, "VIEW")
                    Me.Cursor = Cursors.Default
                End If
                UltraGrid1.Selected.Rows.Clear()
                ' The list is reloaded for the project with the current filter text in txtLIEF.
                Maengel_LST_MNGprojektnr_show(lMNGprojektnr, txtLIEF.Text)
            End If
            '---------------------------------------------------------EMAIL ----------------
            If nEmail = True Then
                Dim xAttach As New ArrayList
                Dim nEmpf As New ArrayList
                ' The template is executed only when CTPtxt1 names one; with no recipient the
                ' method then returns, leaving the case records in place.
                If Len(rCTP.CTPtxt1) > 0 Then rGFD.GFALL_durchführen(mGFid)
                If nA = 0 Then Exit Sub

                rGF = rGF.Read_GFALL(mGFid)
                ' Attachments are gathered in order: the document from GFAstoreid, then every
                ' document linked to the case by store id, then documents the user picks.
                If rGF.GFAstoreid <> 0 Then xAttach = A_BO.GFdok2Mail(rGF.GFAstoreid, "PDF", xAttach, True, "")

                syKonstanten.gMousePosX = MousePosition.X
                syKonstanten.gMousePosY = MousePosition.Y

                Dim ii As Long
                Dim nSTL As New MIVILORListe
                nSTL.Load_MIVILOR_Liste("GF", "", "WHERE DGFgfnummer = " & mGFid & " ORDER BY DGFstoreid")
                If nSTL.Count_MIVILOR > 0 Then
                    For ii = 1 To nSTL.Count_MIVILOR
                        xAttach = A_BO.GFdok2Mail(nSTL.Get_MIVILOR(ii).STstoreid, "PDF", xAttach, True, "")
                    Next
                End If

                '-------------------------------------------------MANGELDOKUMENTE ANHÄNGEN ---------------------------
                nSTL.Load_MIVILOR_Liste("MG", "", "WHERE DMGmngid = " & rMG.MNGid & " ORDER BY DMGstoreid")

                ' rMG still holds the last defect from the save loop, so only that defect's
                ' documents are offered for selection.
                If nSTL.Count_MIVILOR > 0 Then

                    Dim xSTL As New Dokumente_auswählen_show(nSTL, 0, "")

                    ' Exiting the selection dialog ends the method before any mail is prepared.
                    If syKonstanten.gCmdRC = "exit" Then Exit Sub

                    For ii = 1 To xSTL.xST.Count
                        ' xST is zero-based, so ii from 1 to Count reads indexes 0 to Count - 1.
                        xAttach = A_BO.GFdok2Mail(CLng(xSTL.xST(CInt(ii - 1)).ststoreid), "PDF", xAttach, True, "")
                    Next
                End If


                '--------------------------------------------------------MAIL SENDEN
                nEmpf.Add(nA)

                ' The case header, recipient rows, document links and WIEDERVORLAGE rows for mGFid
                ' are removed before mailing; the in-memory rGF still supplies the subject and
                ' unit number, and mGFid is still passed to the mail control.
                A_BO.Delete_ALL("GFALL", "GFgfnummer = " & mGFid)
                A_BO.Delete_ALL("GFALL_VTL", "GFVgfnummer = " & mGFid)
                A_BO.Delete_ALL("DOK_GF", "DGFgfnummer = " & mGFid)
                A_BO.Delete_ALL("WIEDERVORLAGE", "TMNgfnummer = " & mGFid)

                Me.Cursor = Cursors.Default
                Dim xFW As New FormWindow
                Dim nWin As New eMailversand

                nWin.eMailversand_show(Me, "MAILWL", lMNGprojektnr, nEmpf, Nothing, xAttach, rGF.GFbezeichnung, "MG:" & mMAENGELListe.Get_MAENGEL(UltraGrid1.Selected.Rows(0).ListIndex + 1).MNGid, "", Nothing, mGFid, rGF.GFeinheitennr, Nothing)
                xFW.Controls.Add(nWin)
                xFW.Text = "   Mailversand"
                xFW.BringToFront()
                xFW.ShowDialog()
                xFW.Dispose()
                ' Exiting the mail window also removes the defect links to the case.
                If syKonstanten.gCmdRC = "exit" Then
                    A_BO.Delete_ALL("GFALL_MG", "GFMgfnummer = " & mGFid)
                End If
                UltraGrid1.Selected.Rows.Clear()
            End If


        Catch ex As Exception
            ' The case is deleted by mGFid before the error is reported, and the Finally block
            ' then clears the selection and cursor, as it does after every early Exit Sub.
            A_BO.Geschäftsfall_löschen(mGFid, 0)
            MsgBox("Bearbeitung abgebrochen:" & vbNewLine & ex.ToString, MsgBoxStyle.Critical, "Dokumente bearbeiten")
        Finally
            UltraGrid1.Selected.Rows.Clear()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

End Class
