' Builds one OpenImmo XML transfer for a property portal from a table of units, zips the portal's
' upload folder and sends the ZIP over FTP or SFTP through the WinSCP .NET library, reporting each
' step through the worker BW. Export_OpenImmo first loads the portal settings into the shared
' Parms field, recreates the working folders and opens the shared writer and FTP script fields. It
' then writes the provider header, DELETE entries from the WWW_LOG table on a partial export,
' optional project-only entries, optional master objects and one immobilie element per unit.
' Helpers such as xml_anhang and xml_foto are called while an element is open on the writer. Any
' exception during writing reports the error and cancels the worker, and a pending cancellation
' stops the run before the upload.
Imports System.Globalization
Imports GBO

Partial Public Class Immo_Portale_Export
    Inherits Form

    ''' <summary>
    ''' Runs the whole export on the worker thread. xBW is the progress value handed to every
    ''' BW.ReportProgress call, xArt selects "Voll" or "Teil", and rCTP configures Parms. xPROJEKT
    ''' holds the project numbers for project-only entries and master objects. xTOPS must have the
    ''' columns Projekt, Projektbezeichnung, Einheit, Bezeichnung and rTOP, the last holding a TOPS
    ''' object. This method clears xTOPS and refills it, so the caller's table is changed.
    ''' </summary>
    Private Sub Export_OpenImmo(ByVal xBW As Long, ByVal xArt As String, ByVal rCTP As CODE_POS, ByVal xPROJEKT As ArrayList, ByVal xTOPS As DataTable)

        Dim y As Int32
        Dim i As Long
        Dim z As Long
        Dim [aS] As String
        Dim aV As String
        Dim nID As Int64
        ' Image rotation counter for one call. It advances once for each unit that loads project
        ' images and cycles through 1, 2 and 3 before starting again (see the Shift_Bilder step).
        Dim Bild As Int64
        ' rWWW holds the project-level web record (read with "P" and "*") and rWWW_OBJ the
        ' unit-level one (read with "T"). Both are replaced by empty records when none exists, so
        ' later field reads do not hit Nothing.
        Dim rWWW As New WWW
        Dim rWWW_OBJ As New WWW
        Dim bMIETE As String
        Dim aRet As Boolean
        ' The energy values start as zero and a single space. The single space is the "no class"
        ' marker that is tested before hwbklasse is written.
        Dim bHWB As Double = 0
        Dim bHWBkl As String = " "

        Dim dtNEW As DataTable
        Dim dtGRUPPEN As DataTable

        ' The count is taken before project-only rows are added, so it reports the units passed in
        ' rather than the entries written.
        BW.ReportProgress(xBW, xTOPS.Rows.Count & " Einheiten werden exportiert.")

        ' -------------------------------------------------------------------------------------------------------
        ' Einheiten nach Gruppen sortieren
        ' -------------------------------------------------------------------------------------------------------
        dtNEW = xTOPS.Clone
        ' dtNEW and dtGRUPPEN share the schema of xTOPS. dtGRUPPEN keeps a copy of the incoming
        ' units while xTOPS is cleared, so the list can be rebuilt with project-only rows ahead of
        ' the units.
        dtGRUPPEN = xTOPS.Clone

        For i = 1 To xTOPS.Rows.Count
            dtGRUPPEN.ImportRow(xTOPS.Rows(i - 1))
        Next
        ' From here until the rebuild, xTOPS is empty. Rows are imported back only after the
        ' delete section has been written.
        xTOPS.Clear()

        ' -------------------------------------------------------------------------------------------------------
        FTPsize = 0
        ' Parms is a shared field read throughout this method. Its Index names the per-portal
        ' working folder: an Index of X gives gWWWpath\www\X\ and gWWWpath\www\X\Upload\, while
        ' the archive folder is common to all portals.
        Parms = New Immo_Portale_ExportParms(rCTP)
        Tempdir = VELLENIA.syKonstanten.gWWWpath & "\www\" & Parms.Index & "\"
        TempdirUpload = VELLENIA.syKonstanten.gWWWpath & "\www\" & Parms.Index & "\Upload\"
        TempdirArchiv = VELLENIA.syKonstanten.gWWWpath & "\www\Archiv\"
        ' Both parameters are read once and passed to every CheckOption call in the unit loop.
        Dim pWYnochOffen As New Parameter : pWYnochOffen.Code_lesen("*PAR", "WWY")
        Dim pWZbeworben As New Parameter : pWZbeworben.Code_lesen("*PAR", "WWZ")

        ' ------------------------------------------------------------
        ' Im Temp Verzeichnis muss ALLES gelöscht werden
        ' ------------------------------------------------------------
        VELLENIA.syFunktionen.DeleteDirectory(Tempdir, True)
        ' The working folder is emptied and recreated on each run, so the ZIP built from it holds
        ' only this run's files. If creation fails, the worker is cancelled and the method returns
        ' before the writer or the FTP script is opened.
        If VELLENIA.syFunktionen.CreateDirectory(Tempdir) = False Then
            BW.ReportProgress(xBW, "Arbeitsverzeichnis » " & Tempdir & " « konnte nicht erstellt werden.")
            BW.CancelAsync()
            Exit Sub
        End If
        ' The upload subfolder is cleared in the same way, because its entire content is zipped at
        ' the end.
        VELLENIA.syFunktionen.DeleteDirectory(TempdirUpload, True)
        If VELLENIA.syFunktionen.CreateDirectory(TempdirUpload) = False Then
            BW.ReportProgress(xBW, "Arbeitsverzeichnis » " & TempdirUpload & " « konnte nicht erstellt werden.")
            BW.CancelAsync()
            Exit Sub
        End If
        ' The archive folder is only created, never cleared, so XML files archived by earlier runs
        ' remain.
        If VELLENIA.syFunktionen.CreateDirectory(TempdirArchiv) = False Then
            BW.ReportProgress(xBW, "Archivverzeichnis » " & TempdirArchiv & " « konnte nicht erstellt werden.")
            BW.CancelAsync()
            Exit Sub
        End If
        ' Removes the previous session log, which the WinSCP session writes again further down.
        VELLENIA.syFunktionen.FileDelete(Tempdir & "Pelvetor_FTP.log")
        ' The command script is written in code page 1252. It receives the login lines, the
        ' transfer mode, an optional passive quote and the target folder. The put and quit lines
        ' are appended only after the ZIP exists.
        FTP = New System.IO.StreamWriter(Tempdir & "Pelvetor_FTP.txt", False, System.Text.Encoding.GetEncoding(1252))
        ' ------------------------------------------------------------
        ' ftp put datei.ausder.www / hinzu.www
        ' ------------------------------------------------------------
        FTP.WriteLine("user")
        FTP.WriteLine(Parms.Benutzer)
        FTP.WriteLine(Parms.Kennwort)
        FTP.WriteLine("binary")
        ' Only mode "P" adds the passive quote. The same value later selects passive mode on the
        ' WinSCP session.
        If Parms.FTPmodus = "P" Then FTP.WriteLine("quote pasv")
        If Parms.FTPdir <> "" Then
            FTP.WriteLine("cd " & Parms.FTPdir)
        End If
        ' Builds the base name shared by the XML, its archive copy and the ZIP from the portal and
        ' the UTC time, replacing dots, colons and spaces with underscores. A time rendered as
        ' dd.MM.yyyy HH:mm:ss becomes dd_MM_yyyy_HH_mm_ss after the portal and an underscore. The
        ' exact rendering follows the current culture.
        Dim sXML As String = (Parms.Portal & "_" & Now.ToUniversalTime).Replace(".", "_").Replace(":", "_").Replace(" ", "_")
        Try
            ' The XML is written into the upload folder so it becomes part of the ZIP. writer is a
            ' shared field and is closed in the Finally block below.
            writer = New Xml.XmlTextWriter(TempdirUpload & sXML & ".xml", System.Text.Encoding.UTF8)
            writer.Formatting = System.Xml.Formatting.Indented
            ' True marks the document as standalone in the XML declaration.
            writer.WriteStartDocument(True)
            writer.WriteStartElement("openimmo")
            writer.WriteAttributeString("xmlns:xsd", "http://www.w3.org/2001/XMLSchema")
            writer.WriteAttributeString("xmlns:xsi", "http://www.w3.org/2001/XMLSchema-instance")
            writer.WriteStartElement("uebertragung")
            writer.WriteAttributeString("art", "ONLINE")
            ' Any xArt other than "Voll" is announced as a partial transfer, while the delete
            ' section below runs only for exactly "Teil".
            writer.WriteAttributeString("umfang", IIf(xArt = "Voll", "VOLL", "TEIL"))
            writer.WriteAttributeString("modus", "NEW")
            writer.WriteAttributeString("version", "1.2.7")
            writer.WriteAttributeString("techn_email", Parms.TechEmail)
            writer.WriteAttributeString("sendersoftware", "Pelvetor")
            ' The transfer timestamp uses local time, whereas the file name uses UTC.
            writer.WriteAttributeString("timestamp", Now.ToString("yyyy-MM-ddTHH:mm:ss"))
            writer.WriteEndElement()
            ' The anbieter element stays open through all immobilie entries and is closed by
            ' WriteEndDocument.
            writer.WriteStartElement("anbieter")
            writer.WriteElementString("anbieternr", Parms.Anbieter)
            writer.WriteElementString("firma", VELLENIA.syKonstanten.gFirma1)
            writer.WriteElementString("openimmo_anid", Parms.Anbieter)

            ' On a partial export, each pending WWW_LOG entry with action "D" for this portal
            ' becomes an immobilie with aktionart DELETE. On any other export those entries are
            ' removed without output.
            If xArt = "Teil" Then
                ' ===========================================================================================================
                ' LÖSCHEN DER MARKETINGPROJEKTE, WENN TEILEXPORT
                ' ===========================================================================================================
                Dim pWLLI As New WWW_LOGListe
                ' Single quotes in the portal index are doubled so the value stays one SQL string
                ' literal.
                pWLLI.Load_WWW_LOG_Liste("", "WHERE WLportal = '" & Replace(Parms.Index, "'", "''") & "' AND WLaktion = 'D'")
                Dim n As Int64 = pWLLI.Count_WWW_LOG
                ' The list is read 1-based. i is reused later by the unit loop once this loop has
                ' finished.
                For i = 1 To n
                    Dim pWL As New WWW_LOG : pWL = pWLLI.Get_WWW_LOG(i)
                    Dim pRJ As New PROJEKT : pRJ = pRJ.Read_PROJEKT(pWL.WLprojektnr)
                    rWWW = New WWW : rWWW = rWWW.Read_WWW("P", pWL.WLprojektnr, "*") : If rWWW Is Nothing Then rWWW = New WWW
                    Dim rTOP As New TOPS : rTOP = rTOP.Read_TOPS(pWL.WLprojektnr, pWL.WLeinheitennr, "")
                    ' When the unit no longer exists, nothing is written for it, but its log entry
                    ' is still deleted after this If.
                    If rTOP IsNot Nothing Then
                        rWWW_OBJ = New WWW : rWWW_OBJ = rWWW_OBJ.Read_WWW("T", pWL.WLprojektnr, pWL.WLeinheitennr) : If rWWW_OBJ Is Nothing Then rWWW_OBJ = New WWW
                        [aS] = xml_nutzungsart(rTOP.TOPeinheitenart)
                        ' For projects of art "M", the sale or rent choice comes from TOPobjektart
                        ' instead of TOPmiete, the same rule the unit loop applies.
                        bMIETE = IIf(rTOP.TOPmiete = True, "MIETE", "KAUF")
                        aRet = IIf(pRJ.PJprojektart = "M", True, False)
                        If aRet = True Then bMIETE = IIf(rTOP.TOPobjektart = "M", "MIETE", "KAUF")
                        ' Progress names the project, the unit and the unit's web title before its
                        ' DELETE is written.
                        BW.ReportProgress(xBW, pRJ.PJprojektnr & " | " & pRJ.PJname & " | " & rTOP.TOPeinheitennr & " | " & rWWW_OBJ.WWtext1 & " wird vom Portal entfernt")
                        writer.WriteStartElement("immobilie")
                        writer.WriteStartElement("verwaltung_objekt")
                        writer.WriteElementString("objektadresse_freigeben", "true")
                        writer.WriteEndElement()
                        '
                        writer.WriteStartElement("verwaltung_techn")
                        ' openimmo_obid below is the unit GUID unless EinheitStattGuidAlsId is
                        ' "J". In that case it is the project and unit number joined by a dash, or
                        ' the project number alone for the "#" pseudo unit; project 120 with unit
                        ' 5 gives 120-5.
                        writer.WriteElementString("objektnr_intern", rWWW_OBJ.WWguid)
                        writer.WriteElementString("objektnr_extern", rTOP.TOPprojektnr & "-" & rTOP.TOPeinheitennr)
                        writer.WriteStartElement("aktion")
                        writer.WriteAttributeString("aktionart", "DELETE")
                        writer.WriteEndElement()
                        ' --------------------------------------------------------------------------------------------------------
                        If Parms.EinheitStattGuidAlsId <> "J" Then
                            writer.WriteElementString("openimmo_obid", rWWW_OBJ.WWguid)
                        Else
                            If rTOP.TOPeinheitennr <> "#" Then
                                writer.WriteElementString("openimmo_obid", rTOP.TOPprojektnr & "-" & rTOP.TOPeinheitennr)
                            Else
                                writer.WriteElementString("openimmo_obid", rTOP.TOPprojektnr)
                            End If
                        End If
                        ' --------------------------------------------------------------------------------------------------------
                        writer.WriteElementString("stand_vom", Format(Now.Date, "yyyy-MM-dd"))
                        writer.WriteEndElement()
                        '
                        writer.WriteStartElement("objektkategorie")
                        writer.WriteStartElement("nutzungsart")
                        ' The attribute name itself is chosen here: xml_nutzungsart returning "G"
                        ' gives GEWERBE="true", and anything else gives WOHNEN="true".
                        writer.WriteAttributeString(IIf([aS] = "G", "GEWERBE", "WOHNEN"), "true")
                        writer.WriteEndElement()
                        '
                        writer.WriteStartElement("vermarktungsart")
                        writer.WriteAttributeString(IIf(bMIETE = "MIETE", "MIETE_PACHT", "KAUF"), "true")
                        writer.WriteEndElement()
                        '
                        writer.WriteStartElement("objektart")
                        ' Unit types not listed leave objektart empty. "W" and "WA" derive
                        ' wohnungtyp from the floor description and the summed terrace and loggia
                        ' area.
                        Select Case rTOP.TOPeinheitenart
                            Case "W", "WA"
                                writer.WriteStartElement("wohnung")
                                writer.WriteAttributeString("wohnungtyp", xml_wohnungtyp(A_BO.LadeCodebezeichnung("GESCHOSS", rTOP.TOPgeschoss, "A"), rTOP.TOPterasse + rTOP.TOPloggia))
                                writer.WriteEndElement()
                            Case "FW"
                                writer.WriteStartElement("wohnung")
                                writer.WriteAttributeString("wohnungtyp", "FERIENWOHNUNG")
                                writer.WriteEndElement()
                            Case "E"
                                writer.WriteStartElement("wohnung")
                                writer.WriteAttributeString("wohnungtyp", "KEINE_ANGABE")
                                writer.WriteEndElement()
                            Case "EP", "AU", "AP", "CP"
                                writer.WriteStartElement("parken")
                                writer.WriteAttributeString("parken_typ", xml_parken_typ(rTOP.TOPeinheitenart))
                                writer.WriteEndElement()
                            Case "B"
                                writer.WriteStartElement("buero_praxen")
                                writer.WriteAttributeString("buero_typ", "BUEROFLAECHE")
                                writer.WriteEndElement()
                            Case "G"
                                writer.WriteStartElement("einzelhandel")
                                writer.WriteAttributeString("handel_typ", "VERKAUFSFLAECHE")
                                writer.WriteEndElement()
                            Case "EFH", "D", "DH", "HA", "MFH", "FH", "RH"
                                writer.WriteStartElement("haus")
                                writer.WriteAttributeString("haustyp", xml_haustyp(rTOP.TOPeinheitenart))
                                writer.WriteEndElement()
                            Case "GST"
                                writer.WriteStartElement("grundstueck")
                                writer.WriteEndElement()
                        End Select
                        writer.WriteEndElement() 'objektart
                        writer.WriteEndElement() 'objektkategorie
                        '
                        writer.WriteStartElement("geo")
                        writer.WriteElementString("plz", pRJ.PJplz)
                        writer.WriteElementString("ort", pRJ.PJort)
                        writer.WriteElementString("strasse", rWWW.WWstrasse)
                        writer.WriteElementString("hausnummer", rWWW.WWhnr)
                        writer.WriteStartElement("land")
                        writer.WriteAttributeString("iso_land", xml_isoland(pRJ.PJland))
                        writer.WriteEndElement()
                        ' The state is derived only for Austria, from the first digit of the
                        ' project postcode.
                        If xml_isoland(pRJ.PJland) = "AUT" Then
                            If pRJ.PJplz.StartsWith("1") Then aV = "Wien"
                            If pRJ.PJplz.StartsWith("2") Then aV = "Niederösterreich"
                            If pRJ.PJplz.StartsWith("3") Then aV = "Niederösterreich"
                            If pRJ.PJplz.StartsWith("4") Then aV = "Oberösterreich"
                            If pRJ.PJplz.StartsWith("5") Then aV = "Salzburg"
                            If pRJ.PJplz.StartsWith("7") Then aV = "Burgenland"
                            If pRJ.PJplz.StartsWith("8") Then aV = "Steiermark"
                            If pRJ.PJplz.StartsWith("9") Then aV = "Kärnten"
                            If pRJ.PJplz.StartsWith("6") Then aV = "Tirol"
                            ' The ordering matters: every postcode starting with "6" is first set
                            ' to Tirol, and this line then overrides it with Vorarlberg when the
                            ' postcode compares from "6700" up as a string. For example, "6700"
                            ' and "6850" give Vorarlberg, while "6020" stays Tirol.
                            If pRJ.PJplz.StartsWith("6") AndAlso pRJ.PJplz >= "6700" Then aV = "Vorarlberg"
                            If aV <> "" Then : writer.WriteElementString("bundesland", aV) : End If
                        End If
                        writer.WriteEndElement()
                        ' A contact block is written only when the project web record names an
                        ' address number.
                        If rWWW.WWadnr > 0 Then
                            Dim rADR As New Adresse_aufbereitet(rWWW.WWadnr, "*", False, True)
                            writer.WriteStartElement("kontaktperson")
                            writer.WriteElementString("anrede", rADR.ADanredeText)
                            writer.WriteElementString("vorname", rADR.aaVNameoT)
                            writer.WriteElementString("name", rADR.aaNName)
                            writer.WriteElementString("strasse", xml_strasse(rADR.aaStrasse))
                            writer.WriteElementString("hausnummer", xml_hausnummer(rADR.aaStrasse))
                            writer.WriteElementString("plz", rADR.aaPlz)
                            writer.WriteElementString("ort", rADR.aaOrtsolo)
                            writer.WriteElementString("email_direkt", rADR.aaEmail)
                            writer.WriteElementString("tel_durchw", rADR.aaTelf)
                            writer.WriteElementString("url", rADR.aaInternet)
                            writer.WriteEndElement()
                        End If
                        ' --------------------------------------------------------------------------------------------------------
                        writer.WriteEndElement()
                    End If
                    ' The log entry is consumed whether or not the unit was found, so a processed
                    ' entry is not picked up again by the next partial export.
                    pWL.Delete_WWW_LOG(pWL)
                Next
            Else
                ' When the export is not "Teil", pending delete entries for this portal are
                ' dropped without any DELETE output.
                A_BO.Delete_ALL("WWW_LOG", "WLportal = '" & Replace(Parms.Index, "'", "''") & "' AND WLaktion = 'D'")
            End If

            ' With ProjekteOhneEinheit set to "J", each listed project not of art "M" gets a
            ' pseudo row. The row has Einheit ".", a new TOPS with unit number "#", type "W",
            ' status "1" and the current time as its change date. The "#" later switches the ids
            ' and the Top field to project level.
            If Parms.ProjekteOhneEinheit = "J" Then
                y = xPROJEKT.Count
                For i = 1 To y
                    Dim pPROJEKTnr As String = xPROJEKT.Item(i - 1)
                    ' Project numbers that cannot be read are skipped silently.
                    Dim pRJ As New PROJEKT : pRJ = pRJ.Read_PROJEKT(pPROJEKTnr)
                    If pRJ IsNot Nothing Then
                        If pRJ.PJprojektart <> "M" Then
                            Dim pDTrow As DataRow = dtNEW.NewRow
                            pDTrow("Projekt") = pRJ.PJprojektnr
                            pDTrow("Projektbezeichnung") = pRJ.PJname
                            pDTrow("Einheit") = "."
                            pDTrow("Bezeichnung") = ""
                            ' -------------------------------------------------------------
                            Dim rTOP As TOPS = New TOPS
                            rTOP.TOPprojektnr = pRJ.PJprojektnr
                            rTOP.TOPeinheitennr = "#"
                            rTOP.TOPeinheitenart = "W"
                            rTOP.TOPehstatus = "1"
                            rTOP.TOPaeda = Now()
                            '
                            pDTrow("rTOP") = rTOP
                            dtNEW.Rows.Add(pDTrow)
                        End If
                    End If
                Next
                ' Pseudo rows are imported first and the saved units after them, so project-only
                ' entries come before unit entries in the XML.
                For i = 1 To dtNEW.Rows.Count
                    xTOPS.ImportRow(dtNEW.Rows(i - 1))
                Next
            End If
            ' 
            For i = 1 To dtGRUPPEN.Rows.Count
                xTOPS.ImportRow(dtGRUPPEN.Rows(i - 1))
            Next

            ' =======================================================================================================================
            ' MASTEROBJEKTE
            ' =======================================================================================================================
            If Parms.Masterobjekte = "J" Then
                ' Runs after the delete entries and before the first unit. With master objects,
                ' each unit also gets gruppen_kennung, and project-level attachments are left out.
                Export_OpenImmo_Master(xBW, xPROJEKT)
            End If
            ' =======================================================================================================================
            ' EINHEITEN
            ' =======================================================================================================================
            y = xTOPS.Rows.Count
            ' One immobilie element per row. y is reused inside the loop for attachment counts,
            ' but the loop bound was fixed when the For began.
            For i = 1 To y
                '
                Dim nUSTsatz_Gesamt As Long = 0
                Dim nUSTsatz_Wohnung As Long = 0
                '
                Dim rPJ As New PROJEKT : rPJ = rPJ.Read_PROJEKT(xTOPS.Rows(i - 1)("Projekt"))
                rWWW = New WWW : rWWW = rWWW.Read_WWW("P", rPJ.PJprojektnr, "*") : If rWWW Is Nothing Then rWWW = New WWW
                Dim hwbLink As String = "" : Dim veoLink As String = ""
                ' WWlink may hold two links separated by "|", and the two parts feed the video
                ' attachments. The Try blocks turn a missing link or a missing second part into an
                ' empty string: "a|b" gives a and b, while "a" gives a and an empty string.
                Try : hwbLink = rWWW.WWlink.Split("|"c)(0) : Catch : hwbLink = "" : End Try
                Try : veoLink = rWWW.WWlink.Split("|"c)(1) : Catch : veoLink = "" : End Try
                bHWB = rPJ.PJhwbwert
                bHWBkl = rPJ.PJhwbklasse
                '
                Dim rTOP As New TOPS : rTOP = xTOPS.Rows(i - 1)("rTOP")
                '
                rWWW_OBJ = New WWW : rWWW_OBJ = rWWW_OBJ.Read_WWW("T", rPJ.PJprojektnr, rTOP.TOPeinheitennr) : If rWWW_OBJ Is Nothing Then rWWW_OBJ = New WWW With {.WWguid = rWWW.WWguid}
                Dim hwbLink_OBJ As String = "" : Dim veoLink_OBJ As String = ""
                Try : hwbLink_OBJ = rWWW_OBJ.WWlink.Split("|"c)(0) : Catch : hwbLink_OBJ = "" : End Try
                Try : veoLink_OBJ = rWWW_OBJ.WWlink.Split("|"c)(1) : Catch : veoLink_OBJ = "" : End Try
                ' rTOPG is the unit referenced by TOPeinheitennrTG, and its rent and running costs
                ' are added to the unit's in the price section. An empty TOPS is used when none is
                ' found.
                Dim rTOPG As TOPS : rTOPG = New TOPS : rTOPG = rTOPG.Read_TOPS(rTOP.TOPprojektnr, rTOP.TOPeinheitennrTG, "") : If rTOPG Is Nothing Then rTOPG = New TOPS
                '
                ' --------------------------------------------------------------------------------------------------------
                ' Flächen der Zusatzeinheit " A" dazurechnen
                ' --------------------------------------------------------------------------------------------------------
                If rTOP.TOPprojektnr = 807 Then
                    ' Only project 807 does this. It merges the areas of a companion unit whose
                    ' number is the trimmed unit number followed by " A", so "12 " looks up "12
                    ' A". The sums are added to the TOPS object held in the row, so that object
                    ' keeps the merged areas.
                    Dim rTOPA As New TOPS
                    Dim aTOPA As String = String.Format("{0} A", Trim(rTOP.TOPeinheitennr))
                    rTOPA = rTOPA.Read_TOPS(rTOP.TOPprojektnr, aTOPA, "")
                    If rTOPA IsNot Nothing Then
                        With rTOP
                            .TOPwohnflaeche += rTOPA.TOPwohnflaeche
                            .TOPnutzflaeche += rTOPA.TOPnutzflaeche
                            .TOPterasse += rTOPA.TOPterasse
                            .TOPterrbox += rTOPA.TOPterrbox
                            .TOPbalkon += rTOPA.TOPbalkon
                            .TOPloggia += rTOPA.TOPloggia
                            .TOPgarten += rTOPA.TOPgarten
                            .TOPkellerabteil += rTOPA.TOPkellerabteil
                            .TOPsonstflaeche += rTOPA.TOPsonstflaeche
                        End With
                    End If
                End If
                '
                ' --------------------------------------------------------------------------------------------------------
                ' Diverse Codes
                ' --------------------------------------------------------------------------------------------------------
                [aS] = xml_nutzungsart(rTOP.TOPeinheitenart)
                bMIETE = IIf(rTOP.TOPmiete = True, "MIETE", "KAUF")
                aRet = IIf(rPJ.PJprojektart = "M", True, False)
                ' For art "M", the sale or rent choice and the energy values come from the unit
                ' instead of the project.
                If aRet Then
                    bMIETE = IIf(rTOP.TOPobjektart = "M", "MIETE", "KAUF")
                    bHWB = rTOP.TOPhwbwert
                    bHWBkl = rTOP.TOPhwbklasse
                End If
                ' Building-lot values override both. A positive BLhwbwert replaces the value, and
                ' a class other than the single-space marker replaces the class, so the precedence
                ' is project, then unit, then building lot.
                Dim rBL As New BAULOS : rBL = rBL.Read_BAULOS(rTOP.TOPprojektnr, rTOP.TOPbaulos)
                If rBL IsNot Nothing Then
                    If rBL.BLhwbwert > 0 Then bHWB = rBL.BLhwbwert
                    If rBL.BLhwbklasse <> " " Then bHWBkl = rBL.BLhwbklasse
                End If
                ' --------------------------------------------------------------------------------------------------------
                ' LOG
                ' --------------------------------------------------------------------------------------------------------
                Dim rWL As New WWW_LOG : rWL = rWL.Read_WWW_LOG(rTOP.TOPprojektnr, rTOP.TOPeinheitennr, Parms.Index) : If rWL Is Nothing Then rWL = New WWW_LOG
                rWL.Delete_WWW_LOG(rWL)
                ' --------------------------------------------------------------------------------------------------------
                With xTOPS.Rows(i - 1)
                    ' Progress shows the row's display columns; pseudo rows show "." as the unit.
                    BW.ReportProgress(xBW, .Item("Projekt") & " | " & .Item("Projektbezeichnung") & " | " & .Item("Einheit") & " | " & .Item("Bezeichnung"))
                End With
                '
                ' ====================================================================================================================
                ' IMMOBILIE
                ' ====================================================================================================================
                Dim AZ As Boolean = False
                Dim bOhneGemeinkosten As Boolean = False
                '
                Dim bFAHR As Boolean = CheckOption(pWYnochOffen, pWZbeworben, rWWW_OBJ, rWWW, "Anlageobjekt")
                Dim bKELL As Boolean = CheckOption(pWYnochOffen, pWZbeworben, rWWW_OBJ, rWWW, "Abstellraum")
                Dim bDACH As Boolean = CheckOption(pWYnochOffen, pWZbeworben, rWWW_OBJ, rWWW, "Dachterrasse")
                Dim bPROV As Boolean = CheckOption(pWYnochOffen, pWZbeworben, rWWW_OBJ, rWWW, "provisionspflichtig")
                Dim bBARR As Boolean = CheckOption(pWYnochOffen, pWZbeworben, rWWW_OBJ, rWWW, "barrierefrei")
                Dim bGARA As Boolean = CheckOption(pWYnochOffen, pWZbeworben, rWWW_OBJ, rWWW, "Garage")
                Dim bCOOK As Boolean = CheckOption(pWYnochOffen, pWZbeworben, rWWW_OBJ, rWWW, "Einbauküche")
                '
                If rWWW.WWlift = "J" Then : AZ = True : End If
                ' A seventh character "J" in the unit's WWtext5 turns project-level attachments
                ' off. "NNNNNNJ" gives True, while a shorter or missing text throws and leaves the
                ' flag False.
                Try : bOhneGemeinkosten = IIf(rWWW_OBJ.WWtext5.Substring(6, 1) = "J", True, False) : Catch : End Try
                '
                writer.WriteStartElement("immobilie")
                writer.WriteStartElement("verwaltung_objekt")
                writer.WriteElementString("objektadresse_freigeben", "true")
                '
                If rWWW.WWtext4 <> "" Then writer.WriteElementString("verfuegbar_ab", rWWW.WWtext4)
                '

                Dim pSTATUS As String = "aktiv"
                ' Later checks override earlier ones. The project status text chooses between
                ' aktiv, verkauft and geplant, and then unit status 3, 4 or 6 wins (6 in either
                ' status field). A project text containing "geplant" with unit status "4" gives
                ' verkauft.
                Dim pSTATUS_txt As String = A_BO.LadeCodebezeichnung("PROJEKTSTATUS", rPJ.PJprojektstatus, "A").ToLower
                If pSTATUS_txt.Contains("abgeschlossen") Then pSTATUS = "verkauft"
                If pSTATUS_txt.Contains("archiviert") Then pSTATUS = "verkauft"
                If pSTATUS_txt.Contains("geplant") Then pSTATUS = "geplant"
                If rTOP.TOPehstatus = "3" Then pSTATUS = "reserviert"
                If rTOP.TOPehstatus = "4" Then pSTATUS = "verkauft"
                If rTOP.TOPehstatus = "6" Or rTOP.TOPehstatus2 = "6" Then pSTATUS = "vermietet"
                writer.WriteStartElement("user_defined_simplefield")
                writer.WriteAttributeString("feldname", "Status")
                writer.WriteString(pSTATUS)
                writer.WriteEndElement()

                ' The "#" pseudo unit shows the project number and name as Top instead of a unit
                ' number.
                If rTOP.TOPeinheitennr <> "#" Then
                    writer.WriteStartElement("user_defined_simplefield")
                    writer.WriteAttributeString("feldname", "Top")
                    writer.WriteString(rTOP.TOPeinheitennr)
                    writer.WriteEndElement()
                Else
                    writer.WriteStartElement("user_defined_simplefield")
                    writer.WriteAttributeString("feldname", "Top")
                    writer.WriteString(rPJ.PJprojektnr & " " & rPJ.PJname)
                    writer.WriteEndElement()
                End If
                '
                Dim VID As String
                ' The unit link wins over the project link. A value containing "|" yields two
                ' Video URL fields, one per part; otherwise one field holds the whole value.
                VID = IIf(rWWW_OBJ.WWlink <> "", rWWW_OBJ.WWlink, rWWW.WWlink)
                If VID <> "" Then
                    writer.WriteStartElement("user_defined_simplefield")
                    writer.WriteAttributeString("feldname", "Video URL")
                    If VID.Split("|"c).Length > 1 Then
                        writer.WriteString(VID.Split("|"c)(0))
                        writer.WriteEndElement()
                        writer.WriteStartElement("user_defined_simplefield")
                        writer.WriteAttributeString("feldname", "Video URL")
                        writer.WriteString(VID.Split("|"c)(1))
                        writer.WriteEndElement()
                    Else
                        writer.WriteString(VID)
                        writer.WriteEndElement()
                    End If
                End If


                writer.WriteEndElement()
                writer.WriteStartElement("verwaltung_techn")

                ' With master objects, each unit points to its group through the project GUID.
                If Parms.Masterobjekte = "J" Then writer.WriteElementString("gruppen_kennung", rWWW.WWguid)

                writer.WriteElementString("objektnr_intern", rWWW_OBJ.WWguid)
                If rTOP.TOPeinheitennr <> "#" Then
                    writer.WriteElementString("objektnr_extern", rTOP.TOPprojektnr & "-" & rTOP.TOPeinheitennr)
                Else
                    writer.WriteElementString("objektnr_extern", rTOP.TOPprojektnr)
                End If
                writer.WriteStartElement("aktion")
                ' A full export always sends CHANGE. A partial one sends NEW only when the unit's
                ' log entry had action "N", and sends CHANGE when no log entry existed.
                writer.WriteAttributeString("aktionart", IIf(xArt = "Voll", "CHANGE", IIf(rWL.WLaktion = "N", "NEW", "CHANGE")))
                writer.WriteEndElement()
                ' --------------------------------------------------------------------------------------------------------
                If Parms.EinheitStattGuidAlsId <> "J" Then
                    writer.WriteElementString("openimmo_obid", rWWW_OBJ.WWguid)
                Else
                    If rTOP.TOPeinheitennr <> "#" Then
                        writer.WriteElementString("openimmo_obid", rTOP.TOPprojektnr & "-" & rTOP.TOPeinheitennr)
                    Else
                        writer.WriteElementString("openimmo_obid", rTOP.TOPprojektnr)
                    End If
                End If
                ' --------------------------------------------------------------------------------------------------------
                writer.WriteElementString("stand_vom", Format(rTOP.TOPaeda, "yyyy-MM-dd"))
                writer.WriteEndElement()
                '
                writer.WriteStartElement("objektkategorie")
                writer.WriteStartElement("nutzungsart")
                writer.WriteAttributeString(IIf([aS] = "G", "GEWERBE", "WOHNEN"), "true")
                If bFAHR Then
                    writer.WriteAttributeString("ANLAGE", "true")
                End If
                writer.WriteEndElement()
                '
                writer.WriteStartElement("vermarktungsart")
                writer.WriteAttributeString(IIf(bMIETE = "MIETE", "MIETE_PACHT", "KAUF"), "true")
                writer.WriteEndElement()
                '
                writer.WriteStartElement("objektart")
                Select Case rTOP.TOPeinheitenart
                    Case "W", "WA"
                        writer.WriteStartElement("wohnung")
                        writer.WriteAttributeString("wohnungtyp", xml_wohnungtyp(A_BO.LadeCodebezeichnung("GESCHOSS", rTOP.TOPgeschoss, "A"), rTOP.TOPterasse + rTOP.TOPloggia))
                        writer.WriteEndElement()
                    Case "FW"
                        writer.WriteStartElement("wohnung")
                        writer.WriteAttributeString("wohnungtyp", "FERIENWOHNUNG")
                        writer.WriteEndElement()
                    Case "E"
                        writer.WriteStartElement("wohnung")
                        writer.WriteAttributeString("wohnungtyp", "KEINE_ANGABE")
                        writer.WriteEndElement()
                    Case "EP", "AU", "AP", "CP"
                        writer.WriteStartElement("parken")
                        writer.WriteAttributeString("parken_typ", xml_parken_typ(rTOP.TOPeinheitenart))
                        writer.WriteEndElement()
                    Case "B"
                        writer.WriteStartElement("buero_praxen")
                        writer.WriteAttributeString("buero_typ", "BUEROFLAECHE")
                        writer.WriteEndElement()
                    Case "G"
                        writer.WriteStartElement("einzelhandel")
                        writer.WriteAttributeString("handel_typ", "VERKAUFSFLAECHE")
                        writer.WriteEndElement()
                    Case "EFH", "D", "DH", "HA", "MFH", "FH", "RH"
                        writer.WriteStartElement("haus")
                        writer.WriteAttributeString("haustyp", xml_haustyp(rTOP.TOPeinheitenart))
                        writer.WriteEndElement()
                    Case "GST"
                        writer.WriteStartElement("grundstueck")
                        writer.WriteEndElement()
                End Select
                writer.WriteEndElement()
                writer.WriteEndElement()
                '
                ' --------------------------------------------------------------------------------------------------------
                ' GEO
                ' --------------------------------------------------------------------------------------------------------
                writer.WriteStartElement("geo")
                ' Projects not of art "M" use the project address and the project coordinates. Art
                ' "M" uses the unit's own address and the coordinates of the unit web record.
                If aRet = False Then
                    writer.WriteElementString("plz", rPJ.PJplz)
                    writer.WriteElementString("ort", rPJ.PJort)
                    writer.WriteElementString("strasse", rWWW.WWstrasse)
                    writer.WriteElementString("hausnummer", rWWW.WWhnr)
                    writer.WriteStartElement("land")
                    writer.WriteAttributeString("iso_land", xml_isoland(rPJ.PJland))
                    writer.WriteEndElement()
                    Dim bClean As String : bClean = ""
                    If xml_isoland(rPJ.PJland) = "AUT" Then
                        If rPJ.PJplz.StartsWith("1") Then bClean = "Wien"
                        If rPJ.PJplz.StartsWith("2") Then bClean = "Niederösterreich"
                        If rPJ.PJplz.StartsWith("3") Then bClean = "Niederösterreich"
                        If rPJ.PJplz.StartsWith("4") Then bClean = "Oberösterreich"
                        If rPJ.PJplz.StartsWith("5") Then bClean = "Salzburg"
                        If rPJ.PJplz.StartsWith("7") Then bClean = "Burgenland"
                        If rPJ.PJplz.StartsWith("8") Then bClean = "Steiermark"
                        If rPJ.PJplz.StartsWith("9") Then bClean = "Kärnten"
                        If rPJ.PJplz.StartsWith("6") Then bClean = "Tirol"
                        ' This is the same prefix mapping as in the delete section.
                        If rPJ.PJplz.StartsWith("6") AndAlso rPJ.PJplz >= "6700" Then bClean = "Vorarlberg"
                        If bClean <> "" Then : writer.WriteElementString("bundesland", bClean) : End If
                    End If
                    ' Coordinates are written only when the longitude is positive. Both values use
                    ' the invariant culture, so the decimal separator is a dot.
                    If rWWW.WWgeol > 0 Then
                        writer.WriteStartElement("geokoordinaten")
                        writer.WriteAttributeString("laengengrad", rWWW.WWgeol.ToString(CultureInfo.InvariantCulture))
                        writer.WriteAttributeString("breitengrad", rWWW.WWgeob.ToString(CultureInfo.InvariantCulture))
                        writer.WriteEndElement()
                    End If
                Else
                    writer.WriteElementString("plz", rTOP.TOPplz)
                    writer.WriteElementString("ort", rTOP.TOPort)
                    writer.WriteElementString("strasse", rTOP.TOPstrasse)
                    writer.WriteElementString("hausnummer", rTOP.TOPhnr)
                    writer.WriteStartElement("land")
                    writer.WriteAttributeString("iso_land", xml_isoland(rTOP.TOPland))
                    writer.WriteEndElement()
                    Dim bClean As String : bClean = ""
                    ' The state still follows the project's country and postcode here, while plz,
                    ' ort and land come from the unit.
                    If xml_isoland(rPJ.PJland) = "AUT" Then
                        If rPJ.PJplz.StartsWith("1") Then bClean = "Wien"
                        If rPJ.PJplz.StartsWith("2") Then bClean = "Niederösterreich"
                        If rPJ.PJplz.StartsWith("3") Then bClean = "Niederösterreich"
                        If rPJ.PJplz.StartsWith("4") Then bClean = "Oberösterreich"
                        If rPJ.PJplz.StartsWith("5") Then bClean = "Salzburg"
                        If rPJ.PJplz.StartsWith("7") Then bClean = "Burgenland"
                        If rPJ.PJplz.StartsWith("8") Then bClean = "Steiermark"
                        If rPJ.PJplz.StartsWith("9") Then bClean = "Kärnten"
                        If rPJ.PJplz.StartsWith("6") Then bClean = "Tirol"
                        If rPJ.PJplz.StartsWith("6") AndAlso rPJ.PJplz >= "6700" Then bClean = "Vorarlberg"
                        If bClean <> "" Then : writer.WriteElementString("bundesland", bClean) : End If
                    End If
                    If rWWW_OBJ.WWgeol > 0 Then
                        writer.WriteStartElement("geokoordinaten")
                        writer.WriteAttributeString("laengengrad", rWWW_OBJ.WWgeol.ToString(CultureInfo.InvariantCulture))
                        writer.WriteAttributeString("breitengrad", rWWW_OBJ.WWgeob.ToString(CultureInfo.InvariantCulture))
                        writer.WriteEndElement()
                    End If
                End If
                '
                If rTOP.TOPeinheitenart = "W" Then
                    If GBO.A_BO.LadeCodebezeichnung_3("GESCHOSS", rTOP.TOPgeschoss, "A") <> "" Then
                        writer.WriteElementString("etage", GBO.A_BO.LadeCodebezeichnung_3("GESCHOSS", rTOP.TOPgeschoss, "A"))
                    End If
                End If
                writer.WriteEndElement()

                ' The contact is repeated for each unit whose project web record names an address.
                ' The feedback address falls back to the contact's e-mail when Parms.FeedbackEmail
                ' is empty.
                If rWWW.WWadnr > 0 Then
                    Dim rADR As New Adresse_aufbereitet(rWWW.WWadnr, "*", False, True)
                    writer.WriteStartElement("kontaktperson")
                    writer.WriteElementString("anrede", rADR.ADanredeText)
                    writer.WriteElementString("vorname", rADR.aaVNameoT)
                    writer.WriteElementString("name", rADR.aaNName)
                    ' Street and house number are both derived by helpers from the same combined
                    ' street string.
                    writer.WriteElementString("strasse", xml_strasse(rADR.aaStrasse))
                    writer.WriteElementString("hausnummer", xml_hausnummer(rADR.aaStrasse))
                    writer.WriteElementString("plz", rADR.aaPlz)
                    writer.WriteElementString("ort", rADR.aaOrtsolo)
                    writer.WriteElementString("email_direkt", rADR.aaEmail)
                    writer.WriteElementString("email_feedback", IIf(Parms.FeedbackEmail <> "", Parms.FeedbackEmail, rADR.aaEmail))
                    writer.WriteElementString("tel_durchw", rADR.aaTelf)
                    writer.WriteElementString("url", rADR.aaInternet)
                    ' A photo of the contact is added inside the kontaktperson element, under the
                    ' unit's GUID, when the address has one.
                    If rADR.aaFoto > 0 Then
                        xml_foto(rADR.aaFoto, rWWW_OBJ.WWguid)
                    End If
                    writer.WriteEndElement()
                End If
                ' --------------------------------------------------------------------------------------------------------
                ' PREISE
                ' --------------------------------------------------------------------------------------------------------
                writer.WriteStartElement("preise")
                writer.WriteStartElement("waehrung")
                ' The currency code comes from the project for each unit.
                writer.WriteAttributeString("iso_waehrung", rPJ.PJwcd)
                writer.WriteEndElement()
                ' The Boolean becomes "true" or "false", the lower-case form that XML Schema
                ' booleans use.
                writer.WriteElementString("provisionspflichtig", bPROV.ToString.ToLower)
                If bMIETE = "KAUF" Then
                    writer.WriteStartElement("kaufpreis")
                    ' And binds tighter than Or, so auf_anfrage is set for mode "J" with a zero
                    ' fixed price, or for mode "A" whatever the price. Mode "J" with a price of
                    ' 250000 sets no attribute.
                    If rWWW_OBJ.WWvktop = "J" And rWWW_OBJ.WWvktopz = 0 Or rWWW_OBJ.WWvktop = "A" Then writer.WriteAttributeString("auf_anfrage", "true")
                    ' xml_kaufpreis receives the mode, the gross and net sums of the base and
                    ' extra purchase prices, and the fixed price, and it returns the value that is
                    ' written.
                    writer.WriteString(xml_kaufpreis(rWWW_OBJ.WWvktop, rTOP.TOPvkSOLbrutto + rTOP.TOPvkZUBbrutto, rTOP.TOPvkSOLnetto + rTOP.TOPvkZUBnetto, rWWW_OBJ.WWvktopz))
                    writer.WriteEndElement() ' KAUFPREIS
                    ' Parking prices come from the project record and are written with a count of
                    ' 1.
                    If rWWW.WWvktg > 0 Then
                        writer.WriteStartElement("stp_tiefgarage")
                        writer.WriteAttributeString("anzahl", "1")
                        writer.WriteAttributeString("stellplatzkaufpreis", rWWW.WWvktg.ToString(CultureInfo.InvariantCulture))
                        writer.WriteEndElement()
                    End If
                    If rWWW.WWvkcp > 0 Then
                        writer.WriteStartElement("stp_carport")
                        writer.WriteAttributeString("anzahl", "1")
                        writer.WriteAttributeString("stellplatzkaufpreis", rWWW.WWvkcp.ToString(CultureInfo.InvariantCulture))
                        writer.WriteEndElement()
                    End If
                End If
                If bMIETE = "MIETE" Then
                    ' Mode "N" computes the rent from the unit and its referenced unit. With rents
                    ' 800 and 60 and costs 150 and 10, kaltmiete is 860, nebenkosten 160 and
                    ' warmmiete 1020. Other modes send WWvktopz as warmmiete alone.
                    If rWWW_OBJ.WWvktop = "N" Then
                        writer.WriteElementString("kaltmiete", (rTOP.TOPmieteB + rTOPG.TOPmieteB).ToString(CultureInfo.InvariantCulture))
                        writer.WriteElementString("nebenkosten", (rTOP.TOPbkB + rTOPG.TOPbkB).ToString(CultureInfo.InvariantCulture))
                        writer.WriteElementString("warmmiete", (rTOP.TOPmieteB + rTOP.TOPbkB + rTOPG.TOPmieteB + rTOPG.TOPbkB).ToString(CultureInfo.InvariantCulture))
                    Else
                        writer.WriteElementString("warmmiete", rWWW_OBJ.WWvktopz.ToString(CultureInfo.InvariantCulture))
                    End If
                    ' Rentals carry only the underground parking price; the carport price is
                    ' written for purchases only.
                    If rWWW.WWvktg > 0 Then
                        writer.WriteStartElement("stp_tiefgarage")
                        writer.WriteAttributeString("anzahl", "1")
                        writer.WriteAttributeString("stellplatzmiete", rWWW.WWvktg.ToString(CultureInfo.InvariantCulture))
                        writer.WriteEndElement()
                    End If
                End If
                writer.WriteEndElement()
                ' --------------------------------------------------------------------------------------------------------
                ' FLÄCHEN
                ' --------------------------------------------------------------------------------------------------------
                writer.WriteStartElement("flaechen")
                ' Residential area fields are written for types W, FW, E, D and RH. B and G map
                ' the living-area field to office or sales area, and other types leave flaechen
                ' empty.
                Select Case rTOP.TOPeinheitenart
                    Case "W", "FW", "E", "D", "RH"
                        writer.WriteElementString("wohnflaeche", rTOP.TOPwohnflaeche.ToString(CultureInfo.InvariantCulture))
                        writer.WriteElementString("anzahl_zimmer", rTOP.TOPzimmer.ToString(CultureInfo.InvariantCulture))
                        If rTOP.TOPgarten > 0 Then writer.WriteElementString("gartenflaeche", rTOP.TOPgarten.ToString(CultureInfo.InvariantCulture))
                        ' One combined area sums terrace, loggia and balcony, so 10, 0 and 6 give
                        ' 16. The separate fields follow below.
                        If rTOP.TOPterasse > 0 Or rTOP.TOPloggia > 0 Or rTOP.TOPbalkon > 0 Then
                            writer.WriteElementString("balkon_terrasse_flaeche", (rTOP.TOPterasse + rTOP.TOPloggia + rTOP.TOPbalkon).ToString(CultureInfo.InvariantCulture))
                        End If
                        If rTOP.TOPkellerabteil > 0 Then
                            writer.WriteElementString("kellerflaeche", rTOP.TOPkellerabteil.ToString(CultureInfo.InvariantCulture))
                        End If

                        If rTOP.TOPbalkon > 0 Then
                            ' The balcony count is the unit record's WWtext4 when it is set,
                            ' otherwise "1". Terraces and loggias always count as one.
                            writer.WriteElementString("anzahl_balkone", IIf(rWWW_OBJ.WWtext4 <> "", rWWW_OBJ.WWtext4, "1"))
                            writer.WriteStartElement("user_defined_simplefield")
                            writer.WriteAttributeString("feldname", "BALKON_FLAECHE")
                            writer.WriteString(rTOP.TOPbalkon.ToString(CultureInfo.InvariantCulture))
                            writer.WriteEndElement()
                        End If

                        If rTOP.TOPterasse > 0 Then
                            writer.WriteElementString("anzahl_terrassen", "1")
                            writer.WriteStartElement("user_defined_simplefield")
                            writer.WriteAttributeString("feldname", "TERRASSE_FLAECHE")
                            writer.WriteString(rTOP.TOPterasse.ToString(CultureInfo.InvariantCulture))
                            writer.WriteEndElement()
                        End If

                        If rTOP.TOPloggia > 0 Then
                            writer.WriteElementString("anzahl_logia", "1")
                            writer.WriteStartElement("user_defined_simplefield")
                            writer.WriteAttributeString("feldname", "LOGGIA_FLAECHE")
                            writer.WriteString(rTOP.TOPloggia.ToString(CultureInfo.InvariantCulture))
                            writer.WriteEndElement()
                        End If

                        If bDACH Then
                            writer.WriteStartElement("user_defined_simplefield")
                            writer.WriteAttributeString("feldname", "DACHTERRASSE_ANZAHL")
                            writer.WriteString("1")
                            writer.WriteEndElement()
                        End If

                    Case "B"
                        writer.WriteElementString("bueroflaeche", rTOP.TOPwohnflaeche.ToString(CultureInfo.InvariantCulture))
                    Case "G"
                        writer.WriteElementString("verkaufsflaeche", rTOP.TOPwohnflaeche.ToString(CultureInfo.InvariantCulture))
                End Select
                writer.WriteEndElement()
                ' --------------------------------------------------------------------------------------------------------
                ' AUSSTATTUNG 
                ' --------------------------------------------------------------------------------------------------------
                writer.WriteStartElement("ausstattung")
                ' A positive cellar area sets both kellerflaeche above and the unterkellert flag
                ' here.
                If rTOP.TOPkellerabteil > 0 Then
                    writer.WriteStartElement("unterkellert")
                    writer.WriteAttributeString("keller", "JA")
                    writer.WriteEndElement()
                End If
                ' Each option flag from CheckOption maps to one ausstattung element. The elevator
                ' depends only on the project's WWlift.
                If bBARR Then writer.WriteElementString("barrierefrei", "true")
                If bKELL Then writer.WriteElementString("abstellraum", "true")
                If bGARA Then
                    writer.WriteStartElement("stellplatzart")
                    writer.WriteAttributeString("GARAGE", "1")
                    writer.WriteEndElement()
                End If
                If bCOOK Then
                    writer.WriteStartElement("kueche")
                    writer.WriteAttributeString("EBK", "1")
                    writer.WriteEndElement()
                End If
                If AZ = True Then
                    writer.WriteStartElement("fahrstuhl")
                    writer.WriteAttributeString("PERSONEN", "1")
                    writer.WriteEndElement()
                End If
                ' Feature texts come from the project web record, or from the unit's own texts for
                ' art "M".
                If Not aRet Then
                    writer.WriteStartElement("user_defined_simplefield")
                    writer.WriteAttributeString("feldname", "Ausstattung1")
                    writer.WriteString(rWWW.WWtext1)
                    writer.WriteEndElement()
                    writer.WriteStartElement("user_defined_simplefield")
                    writer.WriteAttributeString("feldname", "Ausstattung2")
                    writer.WriteString(rWWW.WWtext3)
                    writer.WriteEndElement()
                Else
                    writer.WriteStartElement("user_defined_simplefield")
                    writer.WriteAttributeString("feldname", "Ausstattung1")
                    writer.WriteString(rTOP.TOPobjekt)
                    writer.WriteEndElement()
                    writer.WriteStartElement("user_defined_simplefield")
                    writer.WriteAttributeString("feldname", "Ausstattung2")
                    writer.WriteString(rTOP.TOPausstattung)
                    writer.WriteEndElement()
                End If
                writer.WriteEndElement()
                ' --------------------------------------------------------------------------------------------------------
                ' ZUSTAND_ANGABEN
                ' --------------------------------------------------------------------------------------------------------
                writer.WriteStartElement("zustand_angaben")
                ' Condition and age are written only for purchases outside art "M". baujahr also
                ' needs a construction start later than the cut-off in the code.
                If bMIETE = "KAUF" And aRet = False Then
                    writer.WriteStartElement("zustand")
                    writer.WriteAttributeString("zustand_art", "ERSTBEZUG")
                    writer.WriteEndElement()
                    writer.WriteStartElement("alter")
                    writer.WriteAttributeString("alter_attr", "NEUBAU")
                    writer.WriteEndElement()
                    If rPJ.PJbaubeginn > #1/1/2000# Then
                        writer.WriteElementString("baujahr", rPJ.PJbaubeginn.Year.ToString)
                    End If
                End If
                ' energiepass is written when either value is set, and each child element only for
                ' its own value.
                If bHWB > 0 Or bHWBkl <> " " Then
                    writer.WriteStartElement("energiepass")
                    If bHWB > 0 Then writer.WriteElementString("hwbwert", bHWB.ToString(CultureInfo.InvariantCulture))
                    If bHWBkl <> " " Then writer.WriteElementString("hwbklasse", bHWBkl)
                    writer.WriteEndElement()
                End If
                writer.WriteEndElement()
                ' --------------------------------------------------------------------------------------------------------
                ' FREITEXTE
                ' --------------------------------------------------------------------------------------------------------
                writer.WriteStartElement("freitexte")
                ' The title prefers the unit's WWtext3 and falls back to WWtext1.
                If rWWW_OBJ.WWtext3 = "" Then
                    writer.WriteElementString("objekttitel", rWWW_OBJ.WWtext1)
                Else
                    writer.WriteElementString("objekttitel", rWWW_OBJ.WWtext3)
                End If
                ' The description prefers the unit's WWtext2. Its fallback and the sources of lage
                ' and ausstatt_beschr depend on whether the project is of art "M".
                If Not aRet Then
                    If rWWW_OBJ.WWtext2 = "" Then
                        writer.WriteElementString("objektbeschreibung", rWWW.WWtext1)
                    Else
                        writer.WriteElementString("objektbeschreibung", rWWW_OBJ.WWtext2)
                    End If
                    writer.WriteElementString("lage", rWWW.WWtext2)
                    writer.WriteElementString("ausstatt_beschr", rWWW.WWtext3)
                Else
                    If rWWW_OBJ.WWtext2 = "" Then
                        writer.WriteElementString("objektbeschreibung", rTOP.TOPobjekt)
                    Else
                        writer.WriteElementString("objektbeschreibung", rWWW_OBJ.WWtext2)
                    End If
                    writer.WriteElementString("lage", rTOP.TOPvkbembrutto)
                    writer.WriteElementString("ausstatt_beschr", rTOP.TOPausstattung)
                End If
                ' Slogan always carries the project name.
                writer.WriteStartElement("user_defined_simplefield")
                writer.WriteAttributeString("feldname", "Slogan")
                writer.WriteString(rPJ.PJname)
                writer.WriteEndElement()
                writer.WriteEndElement()
                ' --------------------------------------------------------------------------------------------------------
                ' ANHÄNGE
                ' --------------------------------------------------------------------------------------------------------
                writer.WriteStartElement("anhaenge")
                ' nID numbers the attachments across all groups of one unit and restarts at zero
                ' for each unit. Project-level attachments use WAeinheitennr '' and are skipped
                ' with master objects or when the seventh-character flag is set. gCustOpt31 "T"
                ' moves project images after unit images and project documents after unit
                ' documents.
                Dim rLI As New WWW_ANHANGListe
                nID = 0
                If Parms.Masterobjekte <> "J" Then
                    If bOhneGemeinkosten = False And VELLENIA.syKonstanten.gCustOpt31 <> "T" Then
                        rLI.Load_WWW_ANHANG_Liste("", "WHERE WAprojektnr = " & rPJ.PJprojektnr & " AND WAeinheitennr ='' AND WAbereich = 'B' ORDER BY WAsort")
                        ' Bild advances only here, so it counts units that load project images. A
                        ' value of 1 leaves the list as loaded, 2 and 3 call Shift_Bilder with
                        ' that value, and 3 resets the counter to 0 so the next such unit starts
                        ' at 1 again.
                        Bild += 1
                        If Bild > 1 Then
                            rLI.Shift_Bilder(Bild)
                        End If
                        If Bild = 3 Then Bild = 0
                        y = rLI.Count_WWW_ANHANG
                        For z = 1 To y
                            nID += 1
                            Dim rAH As New WWW_ANHANG : rAH = rLI.Get_WWW_ANHANG(z)
                            xml_anhang(rAH, rWWW_OBJ.WWguid, nID, "B")
                        Next
                    End If
                End If
                '
                rLI.Load_WWW_ANHANG_Liste("", "WHERE WAprojektnr = " & rPJ.PJprojektnr & " AND WAeinheitennr ='" & Replace(rTOP.TOPeinheitennr, "'", "''") & "' AND WAbereich = 'B' ORDER BY WAsort")
                ' These are the unit's own images. The unit number is quote-escaped for the SQL
                ' literal, and the "#" pseudo unit looks up attachments filed under "#".
                y = rLI.Count_WWW_ANHANG
                For z = 1 To y
                    nID += 1
                    Dim rAH As New WWW_ANHANG : rAH = rLI.Get_WWW_ANHANG(z)
                    xml_anhang(rAH, rWWW_OBJ.WWguid, nID, "B")
                Next
                '
                If Parms.Masterobjekte <> "J" Then
                    If bOhneGemeinkosten = False And VELLENIA.syKonstanten.gCustOpt31 = "T" Then
                        rLI.Load_WWW_ANHANG_Liste("", "WHERE WAprojektnr = " & rPJ.PJprojektnr & " AND WAeinheitennr ='' AND WAbereich = 'B' ORDER BY WAsort")
                        y = rLI.Count_WWW_ANHANG
                        For z = 1 To y
                            nID += 1
                            Dim rAH As New WWW_ANHANG : rAH = rLI.Get_WWW_ANHANG(z)
                            xml_anhang(rAH, rWWW_OBJ.WWguid, nID, "B")
                        Next
                    End If
                End If
                '
                If Parms.Masterobjekte <> "J" Then
                    If bOhneGemeinkosten = False And VELLENIA.syKonstanten.gCustOpt31 <> "T" Then
                        ' Documents use area "D" and are passed to xml_anhang with group "D",
                        ' after all images.
                        rLI.Load_WWW_ANHANG_Liste("", "WHERE WAprojektnr = " & rPJ.PJprojektnr & " And WAeinheitennr ='' AND WAbereich = 'D' ORDER BY WAsort")
                        y = rLI.Count_WWW_ANHANG
                        For z = 1 To y
                            nID += 1
                            Dim rAH As New WWW_ANHANG : rAH = rLI.Get_WWW_ANHANG(z)
                            xml_anhang(rAH, rWWW_OBJ.WWguid, nID, "D")
                        Next
                    End If
                End If
                '
                rLI.Load_WWW_ANHANG_Liste("", "WHERE WAprojektnr = " & rPJ.PJprojektnr & " AND WAeinheitennr ='" & Replace(rTOP.TOPeinheitennr, "'", "''") & "' AND WAbereich = 'D' ORDER BY WAsort")
                y = rLI.Count_WWW_ANHANG
                For z = 1 To y
                    nID += 1
                    Dim rAH As New WWW_ANHANG : rAH = rLI.Get_WWW_ANHANG(z)
                    xml_anhang(rAH, rWWW_OBJ.WWguid, nID, "D")
                Next
                '
                If Parms.Masterobjekte <> "J" Then
                    If bOhneGemeinkosten = False And VELLENIA.syKonstanten.gCustOpt31 = "T" Then
                        rLI.Load_WWW_ANHANG_Liste("", "WHERE WAprojektnr = " & rPJ.PJprojektnr & " And WAeinheitennr ='' AND WAbereich = 'D' ORDER BY WAsort")
                        y = rLI.Count_WWW_ANHANG
                        For z = 1 To y
                            nID += 1
                            Dim rAH As New WWW_ANHANG : rAH = rLI.Get_WWW_ANHANG(z)
                            xml_anhang(rAH, rWWW_OBJ.WWguid, nID, "D")
                        Next
                    End If
                End If
                ' --------------------------------------------------------------------------------------------------------
                '   Videolinks aufnehmen
                If hwbLink <> "" Then
                    ' Up to four FILMLINK attachments follow the files: the project's two links
                    ' first, then the unit's two, each as an external path.
                    writer.WriteStartElement("anhang")
                    writer.WriteAttributeString("gruppe", "FILMLINK")
                    writer.WriteAttributeString("location", "EXTERN")
                    writer.WriteElementString("anhang_titel", "Video")
                    writer.WriteStartElement("daten")
                    writer.WriteElementString("pfad", hwbLink)
                    writer.WriteEndElement()
                    writer.WriteEndElement()
                End If
                If veoLink <> "" Then
                    writer.WriteStartElement("anhang")
                    writer.WriteAttributeString("gruppe", "FILMLINK")
                    writer.WriteAttributeString("location", "EXTERN")
                    writer.WriteElementString("anhang_titel", "Video")
                    writer.WriteStartElement("daten")
                    writer.WriteElementString("pfad", veoLink)
                    writer.WriteEndElement()
                    writer.WriteEndElement()
                End If
                If hwbLink_OBJ <> "" Then
                    writer.WriteStartElement("anhang")
                    writer.WriteAttributeString("gruppe", "FILMLINK")
                    writer.WriteAttributeString("location", "EXTERN")
                    writer.WriteElementString("anhang_titel", "Video")
                    writer.WriteStartElement("daten")
                    writer.WriteElementString("pfad", hwbLink_OBJ)
                    writer.WriteEndElement()
                    writer.WriteEndElement()
                End If
                If veoLink_OBJ <> "" Then
                    writer.WriteStartElement("anhang")
                    writer.WriteAttributeString("gruppe", "FILMLINK")
                    writer.WriteAttributeString("location", "EXTERN")
                    writer.WriteElementString("anhang_titel", "Video")
                    writer.WriteStartElement("daten")
                    writer.WriteElementString("pfad", veoLink_OBJ)
                    writer.WriteEndElement()
                    writer.WriteEndElement()
                End If


                ' Closes anhaenge and then immobilie for this unit.
                writer.WriteEndElement()
                writer.WriteEndElement()

            Next
            ' Closes every element still open, including anbieter and openimmo.
            writer.WriteEndDocument()
        Catch ex As Exception
            ' A failure while writing leaves a partial XML, reports the full exception and
            ' requests cancellation. The Finally still closes the file, so the copy and ZIP steps
            ' below can open it.
            BW.ReportProgress(xBW, ex.ToString)
            BW.CancelAsync()
        Finally
            If writer IsNot Nothing Then writer.Close()
        End Try

        Try
            ' The XML is copied to the archive before zipping. This runs even after a write
            ' failure.
            IO.File.Copy(TempdirUpload & sXML & ".xml", TempdirArchiv & sXML & ".xml")

            ' FTPsize here is the value accumulated since it was reset at the start, not yet the
            ' ZIP size.
            BW.ReportProgress(xBW, "Daten werden in ZIP-Archiv gespeichert ... (" & Format(FTPsize / 1024 / 1024, "####,###.##") & " MB)")
            ' The ZIP contains the entire upload folder and is placed one level up in the working
            ' folder, so it never includes itself.
            System.IO.Compression.ZipFile.CreateFromDirectory(TempdirUpload, Tempdir & sXML & ".zip")

            ' FTP-Datei abschließen
            FTP.WriteLine("put " & sXML & ".zip")
            ' put names the ZIP relative to the cd target. The Finally closes the script file even
            ' if copying or zipping throws.
            FTP.WriteLine("quit")
        Finally
            FTP.Close()
        End Try

        ' Any cancellation requested so far, including one caused by a write failure, stops the
        ' run before the upload.
        If BW.CancellationPending Then : Exit Sub : End If

        ' Daten mit WinSCPnet übertragen
        FTPsize = New System.IO.FileInfo(Tempdir & sXML & ".zip").Length
        ' FTPsize has just been set to the ZIP's byte length and is shown in MB by dividing twice
        ' by 1024.
        BW.ReportProgress(xBW, "Daten werden an " & Parms.Server.ToUpper & " übertragen ... (" & Format(FTPsize / 1024 / 1024, "####,###.##") & " MB)")

        Try
            Dim sessionOptions As WinSCP.SessionOptions = New WinSCP.SessionOptions()
            With sessionOptions
                .HostName = Parms.Server
                .UserName = Parms.Benutzer
                .Password = Parms.Kennwort
                ' A host key fingerprint selects SFTP and skips the FTP-only options. Otherwise
                ' FTP is used, with explicit TLS when FTPtls is "TLS", and active or passive mode
                ' for "A" or "P"; any other mode keeps the library default.
                If Parms.FTPssh <> "" Then
                    .Protocol = WinSCP.Protocol.Sftp
                    .SshHostKeyFingerprint = Parms.FTPssh
                Else
                    .Protocol = WinSCP.Protocol.Ftp
                    If Parms.FTPtls = "TLS" Then .FtpSecure = WinSCP.FtpSecure.Explicit
                    If Parms.FTPmodus = "A" Then .FtpMode = WinSCP.FtpMode.Active
                    If Parms.FTPmodus = "P" Then .FtpMode = WinSCP.FtpMode.Passive
                End If
            End With

            Using session As WinSCP.Session = New WinSCP.Session()
                ' The session log goes to the file deleted at the start of the run.
                session.SessionLogPath = Tempdir & "Pelvetor_FTP.log"
                session.DebugLogLevel = 0
                session.Open(sessionOptions)

                Dim transferOptions As WinSCP.TransferOptions = New WinSCP.TransferOptions()
                transferOptions.TransferMode = WinSCP.TransferMode.Binary

                Dim transferResult As WinSCP.TransferOperationResult
                ' The remote path is FTPdir concatenated directly with the file name, so any
                ' separator has to be part of FTPdir. False keeps the local ZIP.
                transferResult = session.PutFiles(Tempdir & sXML & ".zip", Parms.FTPdir & sXML & ".zip", False, transferOptions)

                Try
                    ' Check throws when a transfer failed. That error is reported without entering
                    ' the program log, while connection and setup errors reach the outer Catch.
                    transferResult.Check()
                    For Each transfer As WinSCP.TransferEventArgs In transferResult.Transfers
                        BW.ReportProgress(xBW, transfer.FileName & " wurde erfolgreich übertragen")
                    Next
                Catch ex As Exception
                    BW.ReportProgress(xBW, "* Fehler bei Upload: " & ex.ToString)
                End Try
            End Using
        Catch ex As Exception
            ' Errors from opening the session or starting the transfer are written to the program
            ' log under PORTALE and reported to the worker.
            A_BO.PelvetorLog("Fehler bei Upload: " & ex.ToString, "PORTALE")
            BW.ReportProgress(xBW, "* Fehler bei Upload: " & ex.ToString)
        End Try

        ' --------------------------------------------------------------------------------------------------------
        ' Warteschleife, damit das FTP, welches parallel weiterläuft, zu einem Ende kommt
        ' --------------------------------------------------------------------------------------------------------
        Task.Delay(300).Wait()


    End Sub

End Class
