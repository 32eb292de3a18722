' Writes one '#'-separated IDX line per unit into unload.txt, zips the upload folder and sends the
' archive with the Windows ftp client. Export_IDX runs on the background worker BW and reports
' progress to it. It shares the class fields Parms, Tempdir, TempdirUpload, FTP and FTPsize with
' the other parts of this partial form. The FTP script is opened first and stays open while the
' units are written. It is only finished and closed after the ZIP exists, and then a generated
' batch file runs it. The xml_ helper functions map internal unit, floor, house, parking and
' country codes to fixed export keywords.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Partial Public Class Immo_Portale_Export
    Inherits Form

#Region "imButler"

    ''' <summary>
    ''' Each row of xTOPS must carry the columns "Projekt", "rTOP", "Projektbezeichnung", "Einheit"
    ''' and "Bezeichnung". Rows are exported in table order, and an empty table still yields an
    ''' empty unload.txt that is zipped and uploaded.
    ''' </summary>
    Private Sub Export_IDX(ByVal xBW As Long, ByVal xArt As String, ByVal rCTP As GBO.CODE_POS, ByVal xPROJEKT As ArrayList, ByVal xTOPS As DataTable)

        Dim IDX As StreamWriter
        Dim X As Long
        Dim X_START As Long
        ' WWW holds the project-level web record (type "P"), and hWWW holds the per-unit record
        ' (type "T"). Both are replaced for every row.
        Dim WWW As New GBO.WWW
        Dim hWWW As New GBO.WWW
        Dim iMiete As String
        ' True when the unit's record flags that only the unit's own attachments may be used.
        Dim iERR As Boolean

        ' Parameter laden und Arbeitsverzeichnis anlegen
        FTPsize = 0
        ' Every path below is built from Parms.Index, so each portal setting works in its own
        ' folder under gWWWpath.
        Parms = New Immo_Portale_ExportParms(rCTP)
        Tempdir = VELLENIA.syKonstanten.gWWWpath & "\" & "www\" & Parms.Index & "\"
        TempdirUpload = VELLENIA.syKonstanten.gWWWpath & "\" & "www\" & Parms.Index & "\" & "Upload\"

        ' Die temporäre Verzeichnisse löschen und neu erstellen ...
        VELLENIA.syFunktionen.DeleteDirectory(Tempdir, True)
        ' Wiping the folder first means no files from an earlier run end up in the new ZIP. If the
        ' folder cannot be recreated, the run is cancelled before anything is written.
        If Not VELLENIA.syFunktionen.CreateDirectory(Tempdir) Then
            BW.ReportProgress(xBW, "Arbeitsverzeichnis » " & Tempdir & " « konnte nicht erstellt werden.")
            BW.CancelAsync()
            Exit Sub
        End If
        ' TempdirUpload lies inside Tempdir, so it is deleted and created again separately after
        ' Tempdir.
        VELLENIA.syFunktionen.DeleteDirectory(TempdirUpload, True)
        If Not VELLENIA.syFunktionen.CreateDirectory(TempdirUpload) Then
            BW.ReportProgress(xBW, "Arbeitsverzeichnis » " & TempdirUpload & " « konnte nicht erstellt werden.")
            BW.CancelAsync()
            Exit Sub
        End If

        ' FTP-Steuerdatei erstellen ...
        VELLENIA.syFunktionen.FileDelete(Tempdir & "Pelvetor_FTP.log")
        ' The script uses code page 1252, which matches the CHCP 1252 line in the batch file. Its
        ' first three lines ("user", name, password) supply the login because ftp is started with
        ' -n.
        FTP = New StreamWriter(Tempdir & "Pelvetor_FTP.txt", False, System.Text.Encoding.GetEncoding(1252))
        FTP.WriteLine("user")
        FTP.WriteLine(Parms.Benutzer)
        FTP.WriteLine(Parms.Kennwort)
        ' Passive mode is requested only when the setting is exactly "P".
        If Parms.FTPmodus = "P" Then FTP.WriteLine("quote pasv")
        If Parms.FTPdir <> "" Then FTP.WriteLine("cd " & Parms.FTPdir)

        ' Archive name: the portal name plus the current UTC time in the local culture's format,
        ' with dots, colons and spaces turned into underscores. For example, "a.b c:d" becomes
        ' "a_b_c_d".
        Dim xSTR As String = (Parms.Portal & "_" & Now.ToUniversalTime).Replace(".", "_").Replace(":", "_").Replace(" ", "_")

        ' Any error while writing records is reported and cancels the worker. The ZIP and FTP
        ' script below are still produced, but the upload is skipped at the cancellation check.
        Try

            ' unload.txt erstellen ...
            IDX = New StreamWriter(TempdirUpload & "unload.txt", False, System.Text.Encoding.GetEncoding(1252))

            ' ALLE Infos im WWW_LOG löschen ...
            GBO.A_BO.Delete_ALL("WWW_LOG", "WLportal = '" & Parms.Index.Replace("'", "''") & "'" & " AND WLaktion = " & "'" & "D" & "'")

            ' Y runs from 1, so every row access uses Y - 1.
            For Y As Long = 1 To xTOPS.Rows.Count

                ' X and X_START are reset here but not read anywhere else in this method.
                X = 0
                X_START = 0

                ' Projekt
                Dim PROJ As New GBO.PROJEKT
                PROJ = PROJ.Read_PROJEKT(xTOPS.Rows(Y - 1)("Projekt"))
                WWW = New GBO.WWW
                WWW = WWW.Read_WWW("P", PROJ.PJprojektnr, "*")
                ' A missing record is replaced by an empty one, so the field reads below do not
                ' fail on Nothing.
                If WWW Is Nothing Then WWW = New GBO.WWW
                Dim WWWlink As String = ""
                Dim WWWpass As String = ""
                ' WWlink is stored as "link|password". A value with no "|" leaves the password
                ' empty, and a missing WWlink leaves both empty because the exceptions are
                ' swallowed.
                Try : WWWlink = WWW.WWlink.Split("|")(0) : Catch : End Try
                Try : WWWpass = WWW.WWlink.Split("|")(1) : Catch : End Try

                ' AdressListe
                Dim AdrListe As New GBO.Adresse_aufbereitet(WWW.WWadnr, "*", False, True)

                ' TOP
                Dim TOP As New GBO.TOPS
                ' The "rTOP" column holds the unit object itself, not a key that has to be read.
                TOP = xTOPS.Rows(Y - 1)("rTOP")
                hWWW = New GBO.WWW
                hWWW = hWWW.Read_WWW("T", PROJ.PJprojektnr, TOP.TOPeinheitennr)
                If hWWW Is Nothing Then hWWW = New GBO.WWW
                Dim hWWWlink As String = ""
                Dim hWWWpass As String = ""
                Try : hWWWlink = hWWW.WWlink.Split("|")(0) : Catch : End Try
                Try : hWWWpass = hWWW.WWlink.Split("|")(1) : Catch : End Try
                iERR = False
                ' The flag is the seventh character (index 6) of WWtext5. For example, "NNNNNNJ"
                ' gives True. A text shorter than seven characters makes Substring throw, so the
                ' flag stays False.
                Try : iERR = IIf(hWWW.WWtext5.Substring(6, 1) = "J", True, False) : Catch : End Try
                ' TOPmiete = -1 (Visual Basic True) marks a rental. Any other value is exported as
                ' a sale.
                iMiete = IIf(TOP.TOPmiete = -1, "MIETE", "KAUF")

                ' TOP-Anhang suchen
                Dim iBOLISTE As New GBO.WWW_ANHANGListe
                Dim iDOKLISTE As New GBO.WWW_ANHANGListe
                ' Area 'B' holds images. Normally project-wide rows (empty unit number) are
                ' included as well, and ORDER BY WAeinheitennr puts them before the unit's own
                ' rows. With iERR set, only the unit's own rows load.
                If iERR = False Then iBOLISTE.Load_WWW_ANHANG_Liste("", "WHERE WAprojektnr = " & PROJ.PJprojektnr & " AND (WAeinheitennr ='' OR WAeinheitennr = '" & TOP.TOPeinheitennr.Replace("'", "''") & "') AND WAbereich = 'B' ORDER BY WAeinheitennr, WAsort") Else iBOLISTE.Load_WWW_ANHANG_Liste("", "WHERE WAprojektnr = " & PROJ.PJprojektnr & " AND WAeinheitennr = '" & TOP.TOPeinheitennr.Replace("'", "''") & "' AND WAbereich = 'B' ORDER BY WAeinheitennr, WAsort")
                ' The same selection for area 'D', which holds the documents.
                If iERR = False Then iDOKLISTE.Load_WWW_ANHANG_Liste("", "WHERE WAprojektnr = " & PROJ.PJprojektnr & " AND (WAeinheitennr ='' OR WAeinheitennr = '" & TOP.TOPeinheitennr.Replace("'", "''") & "') AND WAbereich = 'D' ORDER BY WAeinheitennr, WAsort") Else iDOKLISTE.Load_WWW_ANHANG_Liste("", "WHERE WAprojektnr = " & PROJ.PJprojektnr & " AND WAeinheitennr = '" & TOP.TOPeinheitennr.Replace("'", "''") & "' AND WAbereich = 'D' ORDER BY WAeinheitennr, WAsort")

                ' ggf. altes Suchverhalten aus der Datenbank löschen
                Dim WWW_LOG As New GBO.WWW_LOG
                WWW_LOG = WWW_LOG.Read_WWW_LOG(TOP.TOPprojektnr, TOP.TOPeinheitennr, Parms.Index)
                If WWW_LOG Is Nothing Then WWW_LOG = New GBO.WWW_LOG
                ' Removes this unit's earlier log entry for this portal before the unit is
                ' exported again.
                WWW_LOG.Delete_WWW_LOG(WWW_LOG)

                Dim RR As DataRow = xTOPS.Rows(Y - 1)
                ' One progress line per unit: project, project name, unit and unit name joined by
                ' " | ".
                BW.ReportProgress(xBW, RR("Projekt") & " | " & RR("Projektbezeichnung") & " | " & RR("Einheit") & " | " & RR("Bezeichnung"))
                RR = Nothing

                ' TYPE
                IDX.Write("IDX3.01" & "#" & "Pelvetor" & "#")

                ' ObjektArt/CATEGORY
                Select Case TOP.TOPeinheitenart
                    ' Unit types not listed here write an empty field, so the column count stays
                    ' the same.
                    Case "W"
                        IDX.Write("APPT" & "#")
                    ' All four parking codes share one category. The same codes get finer types in
                    ' xml_parken_typ.
                    Case "EP", "AP", "AU", "CP" : IDX.Write("PARK" & "#")
                    Case "B" : IDX.Write("INDUS" & "#")
                    Case "G" : IDX.Write("INDUS" & "#")
                    Case Else : IDX.Write("#")
                End Select

                ' WohnungsTyp/SUBCATEGORY
                IDX.Write(idx_wohnungtyp(TOP.TOPeinheitenart, TOP.TOPgeschoss, TOP.TOPterasse + TOP.TOPloggia))

                ' IMPORT-ID & OBJEKTID 
                If iMiete = "KAUF" Then IDX.Write("#SALE" & "#" & "#" & "#") Else IDX.Write("#RENT" & "#" & "#" & "#")
                ' Object ID is the project number and unit number joined by "-", for example
                ' project 12, unit "A7" gives "12-A7". Only the title field below has its '#'
                ' replaced with '_'.
                IDX.Write(TOP.TOPprojektnr & "-" & TOP.TOPeinheitennr & "#")

                ' ADRESSE [STREET] [ZIP] [CITY] [REGION] [COUNTRY]
                IDX.Write(WWW.WWstrasse & " " & WWW.WWhnr & "#" & PROJ.PJplz & "#" & PROJ.PJort & "#" & "#" & idx_isoland(PROJ.PJland) & "#")

                ' GEO Codes [X] [Y] [ELEV] [COORDSYSTEM]
                IDX.Write("#" & "#" & "#")

                ' [Price] INCL. VAT/NET
                IDX.Write(IIf(hWWW.WWtext3 <> "", hWWW.WWtext3, hWWW.WWtext1) & "#")

                ' [TITLE] - Einheittitel aus Openimmo-Exportdaten
                If hWWW.WWtext2 = "" Then IDX.Write((WWW.WWtext1.Replace(vbNewLine, "<br/>")).Replace("#", "_") & "#") Else IDX.Write((hWWW.WWtext2.Replace(vbNewLine, "<br/>")).Replace("#", "_") & "#")

                ' [BESCHREIBUNG]

                If iMiete = "KAUF" Then
                    ' [PRICE] & [PRICECURNCY]
                    IDX.Write(idx_kaufpreis(hWWW.WWvktop, TOP.TOPvkSOLbrutto + TOP.TOPvkZUBbrutto, hWWW.WWvktopz) & "#" & "#" & "#")
                    ' [CURRENCYISO] & [PERIODICTY]
                    IDX.Write("SELL" & "#" & PROJ.PJwcd & "#")
                Else
                    ' [RENT]
                    IDX.Write("#" & Int(TOP.TOPmieteB) & "#" & Int(TOP.TOPbkB) & "#")
                    ' [CURRENCYISO] & [PERIODICTY]
                    IDX.Write("MONTHLY" & "#" & PROJ.PJwcd & "#")
                End If

                ' Basespace
                IDX.Write("##")

                ' [ROOMCOUNT]
                IDX.Write(TOP.TOPzimmer & "#")
                ' [BEDROOMS]
                IDX.Write("#")
                ' [AREA]
                IDX.Write(TOP.TOPwohnflaeche & "#")
                ' [FLOORSPACE]()#CUBSOFIT
                IDX.Write("##########")
                ' PLOT#RES_INVEST#ISNEWBUIL#LIFT#TOILET#BATH#BALCONY#TERRACE#GARDEN#CELLAR
                IDX.Write(IIf(WWW.WWvktg > 0, "Y", "N") & "#")
                ' Balcony is "Y" when the balcony value is positive, otherwise "N".
                IDX.Write(IIf(TOP.TOPbalkon > 0, "Y", "N") & "#")
                ' Six empty fields keep the next columns, the images, at their fixed positions.
                IDX.Write("######")

                'IMG
                If iBOLISTE.Count_WWW_ANHANG > 0 Then IDX.Write(idx_picture(iBOLISTE.Get_WWW_ANHANG(1), hWWW.WWguid, 1) & "#") Else IDX.Write("#")
                ' Image slot n is filled only when the list has more than n - 1 entries, and
                ' Get_WWW_ANHANG counts from 1. Empty slots still write '#', so every line has the
                ' same number of columns.
                If iBOLISTE.Count_WWW_ANHANG > 1 Then IDX.Write(idx_picture(iBOLISTE.Get_WWW_ANHANG(2), hWWW.WWguid, 2) & "#") Else IDX.Write("#")
                If iBOLISTE.Count_WWW_ANHANG > 2 Then IDX.Write(idx_picture(iBOLISTE.Get_WWW_ANHANG(3), hWWW.WWguid, 3) & "#") Else IDX.Write("#")
                If iBOLISTE.Count_WWW_ANHANG > 3 Then IDX.Write(idx_picture(iBOLISTE.Get_WWW_ANHANG(4), hWWW.WWguid, 4) & "#") Else IDX.Write("#")
                If iBOLISTE.Count_WWW_ANHANG > 4 Then IDX.Write(idx_picture(iBOLISTE.Get_WWW_ANHANG(5), hWWW.WWguid, 5) & "#") Else IDX.Write("#")
                'IMGTITLE
                If iBOLISTE.Count_WWW_ANHANG > 0 Then IDX.Write(iBOLISTE.Get_WWW_ANHANG(1).WAtext & "#") Else IDX.Write("#")
                ' Titles use the same indices as the images above. WAtext is written unchanged.
                If iBOLISTE.Count_WWW_ANHANG > 1 Then IDX.Write(iBOLISTE.Get_WWW_ANHANG(2).WAtext & "#") Else IDX.Write("#")
                If iBOLISTE.Count_WWW_ANHANG > 2 Then IDX.Write(iBOLISTE.Get_WWW_ANHANG(3).WAtext & "#") Else IDX.Write("#")
                If iBOLISTE.Count_WWW_ANHANG > 3 Then IDX.Write(iBOLISTE.Get_WWW_ANHANG(4).WAtext & "#") Else IDX.Write("#")
                If iBOLISTE.Count_WWW_ANHANG > 4 Then IDX.Write(iBOLISTE.Get_WWW_ANHANG(5).WAtext & "#") Else IDX.Write("#")
                ' NOOFIMG - VOIDIMG - NOOFDOCUMENTS
                IDX.Write("########")
                'DOKUMENTE
                If iDOKLISTE.Count_WWW_ANHANG > 0 Then IDX.Write(idx_document(iDOKLISTE.Get_WWW_ANHANG(1), hWWW.WWguid, 20) & "#") Else IDX.Write("#")
                ' Only the first document is exported. Its file is passed to idx_document with the
                ' fixed number 20, and its title goes into the next field.
                If iDOKLISTE.Count_WWW_ANHANG > 0 Then IDX.Write(iDOKLISTE.Get_WWW_ANHANG(1).WAtext & "#") Else IDX.Write("#")
                ' NOOFVIDEOS-NOOFAUDIOS
                IDX.Write("##")
                ' IMPORTER COMPANY and KUNDEN IMPORTER-ID
                IDX.Write(Parms.Anbieter & "#")
                ' The company name is followed by an extra empty field.
                IDX.Write(VELLENIA.syKonstanten.gFirma1 & "##")
                ' KONTAKTDATEN ... [FNAME] [LNAME] [STREET] [ZIP] [CITY] [REGION] [COUNTRY] [PHONE] [PHONE2] [FAX] [EMAIL] [BIOGRAFIETEXT] [IMG] [ORGID] [ORGNAME] [MOBILE] [MOBILE2] [HOMEPAGE] [QUALIFIKATION] [LANCHAGE]
                IDX.Write(AdrListe.aaNameoA & "#####" & AdrListe.aaTelf & "#" & AdrListe.aaMobil2 & "##" & AdrListe.aaEmail & "##" & AdrListe.aaNameoA & "#" & AdrListe.aaTelf & "#" & AdrListe.aaEmail & "#")
                ' Three empty fields close the contact block.
                IDX.Write("###")
                ' IMAGES 6-9
                If iBOLISTE.Count_WWW_ANHANG > 5 Then IDX.Write(idx_picture(iBOLISTE.Get_WWW_ANHANG(6), hWWW.WWguid, 6) & "#") Else IDX.Write("#")
                ' Images 6 to 9 come in the middle block of columns, and their titles follow at
                ' 202.
                If iBOLISTE.Count_WWW_ANHANG > 6 Then IDX.Write(idx_picture(iBOLISTE.Get_WWW_ANHANG(7), hWWW.WWguid, 7) & "#") Else IDX.Write("#")
                If iBOLISTE.Count_WWW_ANHANG > 7 Then IDX.Write(idx_picture(iBOLISTE.Get_WWW_ANHANG(8), hWWW.WWguid, 8) & "#") Else IDX.Write("#")
                If iBOLISTE.Count_WWW_ANHANG > 8 Then IDX.Write(idx_picture(iBOLISTE.Get_WWW_ANHANG(9), hWWW.WWguid, 9) & "#") Else IDX.Write("#")
                If iBOLISTE.Count_WWW_ANHANG > 5 Then IDX.Write(iBOLISTE.Get_WWW_ANHANG(6).WAtext & "#") Else IDX.Write("#")
                If iBOLISTE.Count_WWW_ANHANG > 6 Then IDX.Write(iBOLISTE.Get_WWW_ANHANG(7).WAtext & "#") Else IDX.Write("#")
                If iBOLISTE.Count_WWW_ANHANG > 7 Then IDX.Write(iBOLISTE.Get_WWW_ANHANG(8).WAtext & "#") Else IDX.Write("#")
                If iBOLISTE.Count_WWW_ANHANG > 8 Then IDX.Write(iBOLISTE.Get_WWW_ANHANG(9).WAtext & "#") Else IDX.Write("#")
                ' AGENT-ID-MANAGER-ID-EMPLOYEE ... [COMMISSIONO] [COMMISSIONU] [MAXBROKER] [REVENUEU] [REFID] 
                ' PROPERTY-FIELDS ... [IMGLOGO] [VIRTUALMOVIEID] [EXTERNALURL] [EXTERNALLINKTYP] [MAPID] [MAPURL]
                ' BASISDATEN ... [WBS] [SPECIALSCONFIG] [SPECIAL_AUSNAHM] [SPECIAL_SCHOKO] [SPECIAL_NEUSTART] [SPECIAL_VIRAL] [SPECIALPLUS] [TAG] [EA_REFID] [RS_AUSLOBERSCHLAG]
                ' KALKULATIONEN ... [TAXES] [TAXPERIODICITY] [UTILITIES] [UTILITIESPERIODICITY] [DEPOSIT] [DEPOSITPERIODICITY] [OTHEREXPENSES] [OTHEREXPENSESPERIODICITY] [SECURITYDEPOSIT] [SECURITYDEPOSIT2MON] [SECURITYDEPOSITMON] [SECURITYDEPOSITCURR] [PROVISIONFREE]
                IDX.Write("###############################################")
                ' MORE IMAGES 10-13
                If iBOLISTE.Count_WWW_ANHANG > 9 Then IDX.Write(idx_picture(iBOLISTE.Get_WWW_ANHANG(10), hWWW.WWguid, 10) & "#") Else IDX.Write("#")
                ' Images 10 to 13 fill the last block. Attachments past the 13th are not exported.
                If iBOLISTE.Count_WWW_ANHANG > 10 Then IDX.Write(idx_picture(iBOLISTE.Get_WWW_ANHANG(11), hWWW.WWguid, 11) & "#") Else IDX.Write("#")
                If iBOLISTE.Count_WWW_ANHANG > 11 Then IDX.Write(idx_picture(iBOLISTE.Get_WWW_ANHANG(12), hWWW.WWguid, 12) & "#") Else IDX.Write("#")
                If iBOLISTE.Count_WWW_ANHANG > 12 Then IDX.Write(idx_picture(iBOLISTE.Get_WWW_ANHANG(13), hWWW.WWguid, 13) & "#") Else IDX.Write("#")
                'IMGTITLE
                If iBOLISTE.Count_WWW_ANHANG > 9 Then IDX.Write(iBOLISTE.Get_WWW_ANHANG(10).WAtext & "#") Else IDX.Write("#")
                ' Titles for images 10 to 13, under the same count checks as the images.
                If iBOLISTE.Count_WWW_ANHANG > 10 Then IDX.Write(iBOLISTE.Get_WWW_ANHANG(11).WAtext & "#") Else IDX.Write("#")
                If iBOLISTE.Count_WWW_ANHANG > 11 Then IDX.Write(iBOLISTE.Get_WWW_ANHANG(12).WAtext & "#") Else IDX.Write("#")
                If iBOLISTE.Count_WWW_ANHANG > 12 Then IDX.Write(iBOLISTE.Get_WWW_ANHANG(13).WAtext & "#") Else IDX.Write("#")
                ' HEIZUNG ... [HEATINGTYPE] [HEATINGTYPE2] [HEATINGTYPER] [HEATINGTYPER2] [PRIMARYENERGIE] [PRIMARYENERGIER] [TARGETENERGIE] [TARGETENERGIER] [ENERGYCLASS] [ENERGYCLASSR] [ENERGYCLASSC] [EFFICIENCY] [EFFICIENCYR] [EFFICIENCYC] [HWBPERYEAR] [HWBPERYEARR] [HWBPERYEARC] [FGEEPERYEAR] [FGEEPERYEARR] [FGEEPERYEARC] [STANDARD] [STANDARDR] [STANDARDC] [HEATINGCERTIFICATE] [HEATINGCERTIFICATER] [HEATINGCERTIFICATEC] [ENERGYCAIRDATE] [ENERGYCAIRDATER] [ENERGYCAIRDATEC]
                IDX.Write("###########################")
                ' EXPORTDATE
                IDX.Write(Now.Date.ToShortDateString & " " & Now.ToShortTimeString)
                ' [OPENCONTRACT] 
                IDX.Write("######")

                ' CRLF ends the record, so unload.txt holds exactly one line per row of xTOPS.
                IDX.Write(vbCrLf)

            Next

        Catch ex As Exception

            ' ex.ToString sends the full exception text, including the stack trace, to the
            ' progress display. CancelAsync only sets CancellationPending, and that is checked
            ' after the FTP script is done.
            BW.ReportProgress(xBW, ex.ToString)
            BW.CancelAsync()

        Finally

            ' IDX is still Nothing if creating unload.txt failed. Closing it here flushes the file
            ' before it is zipped.
            If IDX IsNot Nothing Then IDX.Close()

        End Try

        BW.ReportProgress(xBW, "Daten werden in ZIP-Archiv gespeichert ... (" & Format(FTPsize / 1024 / 1024, "####,###.##") & " MB)")
        Try
            ' The archive goes into Tempdir, not TempdirUpload, so it is never inside the folder
            ' being zipped.
            System.IO.Compression.ZipFile.CreateFromDirectory(TempdirUpload, Tempdir & xSTR & ".zip")
        Catch
            ' The script file is closed before the error is passed on, so it is not left open.
            FTP.Close()
            Throw
        End Try

        ' "put" uses only the file name. That works because the batch file switches into Tempdir
        ' first.
        FTP.WriteLine("put " & xSTR & ".zip")
        FTP.WriteLine("quit")
        FTP.Close()

        ' Stops here after a cancel, so the script exists but is never run.
        If BW.CancellationPending = True Then Exit Sub

        Dim dInfo As New DirectoryInfo(Tempdir)
        ' The pattern is an exact file name, so FTPsize grows only by the size of this run's
        ' archive.
        For Each xInfo As FileInfo In dInfo.GetFiles(xSTR & ".zip")
            FTPsize += xInfo.Length
        Next
        BW.ReportProgress(xBW, "Daten werden an " & Parms.Server.ToUpper & " übertragen ... (" & Format(FTPsize / 1024 / 1024, "####,###.##") & " MB)")

        Dim CMD As New StreamWriter(Tempdir & "Pelvetor_FTP.cmd")
        CMD.WriteLine("pushd " & Tempdir)
        CMD.WriteLine("CHCP 1252")
        ' -i turns off prompts, -n stops auto-login so the script's "user" line logs in, and -s
        ' runs the script. All client output goes to Pelvetor_FTP.log in Tempdir.
        CMD.WriteLine("FTP -i -n -s:Pelvetor_FTP.txt " & Parms.Server & " > Pelvetor_FTP.log")
        CMD.WriteLine("popd")
        CMD.Close()
        ' The batch file runs hidden, and the True argument waits until it ends, so the log is
        ' complete before it is checked.
        Shell(VELLENIA.syKonstanten.gAZ & Tempdir & "Pelvetor_FTP.cmd" & VELLENIA.syKonstanten.gAZ, AppWinStyle.Hide, True)

        ' CheckFTPlog turns the ftp output into the message that is reported next.
        Dim CMDabrufErr As String = CheckFTPlog(Tempdir & "Pelvetor_FTP.log")

        BW.ReportProgress(xBW, CMDabrufErr)
        ' Blocks the worker thread for 300 ms after the final report.
        Task.Delay(300).Wait()

    End Sub

    ''' <summary>
    ''' Maps unit types to a usage type: "B" and "G" give "G", and every other code, including an
    ''' empty one, gives "W".
    ''' </summary>
    Private Function xml_nutzungsart(ByVal nArt As String) As String
        Select Case nArt
            Case "B", "G"
                Return "G"
            Case Else
                Return "W"
        End Select
    End Function

    ''' <summary>
    ''' Floor "0" or "EG" gives ground floor and "DG" gives top floor. Any other floor depends on
    ''' the terrace area, for example floor "2" with terrace 8.5 gives "TERRASSEN" and with terrace
    ''' 0 gives "KEINE_ANGABE".
    ''' </summary>
    Private Function xml_wohnungtyp(ByVal nGeschoss As String, ByVal nTerrasse As Double) As String
        ' APARTMENTBUILDING, ATTICFLAT, HALFBASEMENT, GROUNDFLOOR, MAISONETTE, LOFTSTUDIO, ROOFSTOREY, FLOOR, ATTIC, RAISEDGROUNDFLOOR, BASEMENT, LOFT, TYPE_UNKNOWN (TYPE_UNKNOWN wird für nicht verwertbare Werte genommen)
        Select Case nGeschoss
            Case "0", "EG" : Return "ERDGESCHOSS"
            Case "DG" : Return "DACHGESCHOSS"
            Case Else : Return IIf(nTerrasse > 0, "TERRASSEN", "KEINE_ANGABE")
        End Select
    End Function

    ''' <summary>
    ''' House-type codes map to German keywords. A code that is not listed falls out of the Select
    ''' and returns Nothing.
    ''' </summary>
    Private Function xml_haustyp(ByVal nArt As String) As String
        Select Case nArt
            Case "E", "EFH" : Return "EINFAMILIENHAUS"
            Case "D", "DH" : Return "DOPPELHAUS"
            Case "HA" : Return "KEINE_ANGABE"
            Case "MFH" : Return "MEHRFAMILIENHAUS"
            Case "FH" : Return "FERIENHAUS"
            Case "RH" : Return "REIHENHAUS"
        End Select
    End Function

    ''' <summary>
    ''' Parking codes map to underground garage, parking space or carport. Unlisted codes return
    ''' Nothing.
    ''' </summary>
    Private Function xml_parken_typ(ByVal nArt As String) As String
        Select Case nArt
            Case "EP" : Return "TIEFGARAGE"
            Case "AP", "AU" : Return "STELLPLATZ"
            Case "CP" : Return "CARPORT"
        End Select
    End Function

    ''' <summary>
    ''' One- or two-letter country codes become three-letter ISO codes, for example "D" or "DE"
    ''' gives "DEU". Unlisted codes return Nothing.
    ''' </summary>
    Private Function xml_isoland(ByVal nLand As String) As String
        Select Case nLand
            Case "A", "AT" : Return "AUT"
            Case "D", "DE" : Return "DEU"
            Case "CH" : Return "CHE"
            Case "I", "IT" : Return "ITA"
        End Select
    End Function

#End Region


End Class
