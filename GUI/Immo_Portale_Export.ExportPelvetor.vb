' Builds one XML file describing the requested projects, their matching units from the unit table
' and all document and image attachments, copies the attachment files next to it, packs that
' folder into a ZIP archive and, unless FTPmodus is "*", uploads the archive with WinSCP.
' Export_Pelvetor runs the whole path in one fixed order: prepare two work folders under gWWWpath,
' start an FTP command script, write the XML, zip the upload folder, finish the script, then
' transfer the archive. Progress and errors go through BW.ReportProgress with the caller's xBW
' value. Setup and XML failures call BW.CancelAsync, and later CancellationPending checks stop the
' remaining steps. The fields Parms, Tempdir, TempdirUpload, FTP and FTPsize are shared with the
' rest of the class and set afresh at the start of each run.
Imports System.Xml
Imports System.IO
Imports System.Text
Imports VELLENIA
Imports VELLENIA.syKonstanten

Partial Public Class Immo_Portale_Export
    Inherits System.Windows.Forms.Form

#Region " PELVETOR - Immobilienplattform "

    ''' <summary>
    ''' Runs the whole export in a single pass. xPROJEKT holds project numbers as strings at 0-based
    ''' positions. xTOPS holds one row per unit, with the unit object in column rTOP and the text
    ''' columns Projekt, Projektbezeichnung, Einheit and Bezeichnung used for progress lines. xBW is
    ''' passed unchanged as the first argument of every progress report.
    ''' </summary>
    Private Sub Export_Pelvetor(ByVal xBW As Long, ByVal rCTP As GBO.CODE_POS, ByVal xPROJEKT As ArrayList, ByVal xTOPS As DataTable)

        ' ix drives the attachment loops inside a unit, because ip is already the index of the
        ' enclosing unit loop; reusing ip there would move that loop.
        Dim ix As Long
        Dim ip As Long
        Dim ic As Long
        Dim ia As Long
        Dim iProjekt As Integer

        ' rWWW is reused: it first holds the project-level record, is replaced by each unit's
        ' record inside the unit loop, and is reloaded for the next project before its PROJEKT
        ' element is written.
        Dim rWWW As New GBO.WWW
        Dim rWWW_ANHANGListe As GBO.WWW_ANHANGListe
        Dim rWWW_ANHANG As GBO.WWW_ANHANG

        Dim rPROJEKT As GBO.PROJEKT
        Dim rADRESSE As GBO.ADRESSE
        Dim rTOP As GBO.TOPS
        Dim rTOP_OBERGRUPPE As GBO.TOPS
        Dim rBAULOS As GBO.BAULOS

        Dim xProjektnr As String
        Dim xAktionsart As String

        ' These are start values only; both are overwritten per project from the project record
        ' and again per unit by the fallback chain further down, which treats a single space as an
        ' unset class.
        Dim xHWBklasse As String = " "
        Dim xHWBwert As Double = 0D

        Dim rFILE As System.IO.FileInfo

        ' The count covers all rows in xTOPS, which may include units of several projects; each
        ' project later walks every row and keeps only its own.
        BW.ReportProgress(xBW, xTOPS.Rows.Count & " Einheiten werden exportiert.")

        ' FTPsize first sums the sizes of the copied attachment files for the ZIP progress message
        ' and is later replaced by the length of the finished archive.
        FTPsize = 0L

        '---> Exportparameter referenzieren evtl. anlegen

        Parms = New Immo_Portale_ExportParms(rCTP)

        '---> Arbeitsverzeichnisse anlegen löschen – dort kommen alle Dateien hinein (WWW, COR, ....)

        Tempdir = gWWWpath & "\www\" & Parms.Index & "\"
        ' Everything placed in TempdirUpload ends up in the archive; the script, the log and the
        ' archive itself live one level up in Tempdir, so they stay out of it.
        TempdirUpload = gWWWpath & "\www\" & Parms.Index & "\Upload\"

        ' The folder is removed before CreateDirectory because ZipFile.CreateFromDirectory later
        ' fails if the archive already exists and packs every file it finds, so nothing from an
        ' earlier run may remain.
        syFunktionen.DeleteDirectory(Tempdir, True)

        ' Failing here cancels before the script file is opened, so this exit path has nothing to
        ' close.
        If Not syFunktionen.CreateDirectory(Tempdir) Then
            BW.ReportProgress(xBW, "Arbeitsverzeichnis » " & Tempdir & " « konnte nicht erstellt werden.")
            BW.CancelAsync()
            Exit Sub
        End If

        syFunktionen.DeleteDirectory(TempdirUpload, True)

        If Not syFunktionen.CreateDirectory(TempdirUpload) Then
            BW.ReportProgress(xBW, "Arbeitsverzeichnis » " & TempdirUpload & " « konnte nicht erstellt werden.")
            BW.CancelAsync()
            Exit Sub
        End If

        '---> FTP-Skriptdatei erzeugen
        syFunktionen.FileDelete(Tempdir & "Pelvetor_FTP.log")

        ' The script is written as code page 1252 text in the order user, name, password, binary,
        ' optional passive quote and cd; the put and quit lines are appended only after the
        ' archive exists, and the writer stays open across the whole XML step.
        FTP = New StreamWriter(Tempdir & "Pelvetor_FTP.txt", False, Encoding.GetEncoding(1252))

        FTP.WriteLine("user")
        FTP.WriteLine(Parms.Benutzer)
        FTP.WriteLine(Parms.Kennwort)
        FTP.WriteLine("binary")

        ' FTPmodus is read in several places: "P" adds the passive command here and selects
        ' passive mode for WinSCP, "A" selects active mode, and "*" skips the upload entirely.
        If Parms.FTPmodus = "P" Then FTP.WriteLine("quote pasv")

        If Not Parms.FTPdir = "" Then
            FTP.WriteLine("cd " & Parms.FTPdir)
        End If


        With Parms

            '---> XML-Datei für Projekt
            Dim xw As XmlTextWriter = Nothing

            Try
                ' The XML goes into TempdirUpload so it is packed into the archive alongside the
                ' attachment files. xw is declared outside the Try so the Finally can close it.
                xw = New XmlTextWriter(TempdirUpload & "Pelvetor_Export.xml", System.Text.Encoding.UTF8)
                xw.Formatting = Formatting.Indented
                ' True marks the XML declaration as standalone; the xsd and xsi prefixes are
                ' declared on the root element as plain attributes.
                xw.WriteStartDocument(True)
                xw.WriteStartElement("Pelvetor")
                xw.WriteAttributeString("xmlns:xsd", "http://www.w3.org/2001/XMLSchema")
                xw.WriteAttributeString("xmlns:xsi", "http://www.w3.org/2001/XMLSchema-instance")

                '---> Parameter lesen
                Dim rWWY As New GBO.Parameter
                ' Both parameter records are read once before the project loop and reused for
                ' every project and unit: WWY supplies the attribute names for the project Options
                ' element, WWZ those for the unit Options element.
                rWWY.Code_lesen("*PAR", "WWY")

                Dim rWWZ As New GBO.Parameter
                rWWZ.Code_lesen("*PAR", "WWZ")

                ' Positions in xPROJEKT are 0-based, hence iProjekt - 1. An empty list writes only
                ' the root element, and an archive is still built and uploaded.
                For iProjekt = 1 To xPROJEKT.Count

                    xProjektnr = xPROJEKT(iProjekt - 1)
                    '---> Vervollständigen PROJEKT-Record (GBO.Read_TOP macht es aus irgendeinen Grund nicht)
                    rPROJEKT = New GBO.PROJEKT
                    ' The returned record replaces the freshly created instance; its project
                    ' number then keys the WWW, attachment and unit lookups below.
                    rPROJEKT = rPROJEKT.Read_PROJEKT(xProjektnr)

                    rWWW = New GBO.WWW
                    ' "P" with "*" reads the project-level record; when none exists an empty
                    ' record is used, so the field reads below do not run on Nothing.
                    rWWW = rWWW.Read_WWW("P", rPROJEKT.PJprojektnr, "*")
                    If rWWW Is Nothing Then rWWW = New GBO.WWW

                    rADRESSE = New GBO.ADRESSE
                    ' The builder address is looked up by PJadbauherr, and a missing address
                    ' yields an empty record.
                    rADRESSE = rADRESSE.Read_ADRESSE(rPROJEKT.PJadbauherr, False)
                    If rADRESSE Is Nothing Then rADRESSE = New GBO.ADRESSE

                    '---> Projektbezogene Werte setzen

                    xHWBwert = CType(rPROJEKT.PJhwbwert, Double)
                    ' These project values fill HWBwert and HWBklasse of the PROJEKT element; each
                    ' unit later recomputes its own pair, starting again from them.
                    xHWBklasse = rPROJEKT.PJhwbklasse

                    BW.ReportProgress(xBW, rPROJEKT.PJprojektnr & " | " & rPROJEKT.PJname)

                    ' PROJEKT stays open until every row has been scanned for this project, so
                    ' each TOP element is nested inside it.
                    xw.WriteStartElement("PROJEKT")

                    With rPROJEKT
                        xw.WriteElementString("Projektnummer", .PJprojektnr)
                        xw.WriteElementString("Bezeichnung", .PJname)
                        xw.WriteElementString("Projektcode", .PJkurzzeichen)
                        xw.WriteElementString("Bereich", GBO.A_BO.LadeCodebezeichnung("BEREICH", .PJbereich, "A"))
                        xw.WriteElementString("BereichCode", .PJbereich)
                        xw.WriteElementString("Projektart", GBO.A_BO.LadeCodebezeichnung("PROJEKTART", .PJprojektart, "A"))
                        xw.WriteElementString("Status", GBO.A_BO.LadeCodebezeichnung("PROJEKTSTATUS", .PJprojektstatus, "A"))
                        xw.WriteElementString("StatusCode", .PJprojektstatus)
                        xw.WriteElementString("Währung", .PJwcd)
                        ' A rate of zero or less gives an empty element. Format and ToString here
                        ' follow the current culture, e.g. 1234.5 becomes 1,234.50 under en-US and
                        ' 1.234,50 under de-AT, while the coordinates and HWB values below use the
                        ' invariant culture and always get a decimal point.
                        xw.WriteElementString("WBFsatz", IIf(.PJwbf > 0D, .PJwbf.ToString("#,###,##0.00"), ""))
                        xw.WriteElementString("Bauherr", rADRESSE.ADsube)
                        ' Street and house number are joined with one space, so a record with
                        ' neither gives a single space.
                        xw.WriteElementString("Strasse", rWWW.WWstrasse & " " & rWWW.WWhnr)
                        xw.WriteElementString("Land", .PJland)
                        xw.WriteElementString("Plz", .PJplz)
                        xw.WriteElementString("Ort", .PJort)
                        xw.WriteElementString("Bemerkungen", .PJbemerkung)
                        xw.WriteElementString("Projektbeschreibung", rWWW.WWtext1)
                        xw.WriteElementString("Lage", rWWW.WWtext2)
                        xw.WriteElementString("Ausstattung", rWWW.WWtext3)
                        xw.WriteElementString("Verfuegbar_ab", rWWW.WWtext4)
                        ' Only positive coordinates are written; zero or a negative value gives an
                        ' empty element.
                        xw.WriteElementString("Laengengrad", IIf(rWWW.WWgeol > 0D, rWWW.WWgeol.ToString(System.Globalization.CultureInfo.InvariantCulture), ""))
                        xw.WriteElementString("Breitengrad", IIf(rWWW.WWgeob > 0D, rWWW.WWgeob.ToString(System.Globalization.CultureInfo.InvariantCulture), ""))
                        xw.WriteElementString("HWBwert", xHWBwert.ToString(System.Globalization.CultureInfo.InvariantCulture))
                        xw.WriteElementString("HWBklasse", xHWBklasse)
                        xw.WriteElementString("Lift", rWWW.WWlift)
                        ' WWvktg and WWvkcp are formatted in the current culture like WBFsatz, and
                        ' a zero amount leaves the element empty.
                        xw.WriteElementString("Verkaufspreis_TG", IIf(rWWW.WWvktg > 0D, Format(rWWW.WWvktg, "#,###,##0.00"), ""))
                        xw.WriteElementString("Verkaufspreis_Carport", IIf(rWWW.WWvkcp > 0D, Format(rWWW.WWvkcp, "#,###,##0.00"), ""))

                        ' WWlink may hold entries separated by a bar: "a|b|c" writes Video
                        ' elements a and b and drops c, while a value without a bar is written as
                        ' a single element.
                        If rWWW.WWlink.Split("|"c).Length > 1 Then
                            xw.WriteElementString("Video", rWWW.WWlink.Split("|"c)(0))
                            xw.WriteElementString("Video", rWWW.WWlink.Split("|"c)(1))
                        Else
                            xw.WriteElementString("Video", rWWW.WWlink)
                        End If

                        ' The Kontakt block appears only when the record holds an address number
                        ' above zero; otherwise it is omitted entirely rather than written empty.
                        If rWWW.WWadnr > 0L Then
                            Dim rAdresse_aufbereitet As GBO.Adresse_aufbereitet
                            rAdresse_aufbereitet = New GBO.Adresse_aufbereitet(rWWW.WWadnr, "*", False, True)

                            xw.WriteStartElement("Kontakt")
                            xw.WriteElementString("ID", rWWW.WWadnr)
                            xw.WriteElementString("Anrede", rAdresse_aufbereitet.ADanredeText)
                            xw.WriteElementString("Vorname", rAdresse_aufbereitet.aaVNameoT)
                            xw.WriteElementString("Name", rAdresse_aufbereitet.aaNName)
                            xw.WriteElementString("Strasse", rAdresse_aufbereitet.aaStrasse)
                            xw.WriteElementString("Plz", rAdresse_aufbereitet.aaPlz)
                            xw.WriteElementString("Ort", rAdresse_aufbereitet.aaOrtsolo)
                            xw.WriteElementString("Email", rAdresse_aufbereitet.aaEmail)
                            xw.WriteElementString("URL", rAdresse_aufbereitet.aaInternet)
                            xw.WriteElementString("Telefon", rAdresse_aufbereitet.aaTelefonFirma)
                            xw.WriteEndElement()
                        End If
                        Try
                            ' WWtext5 holds one flag character per option, position n belonging to
                            ' label xn. Substring throws if the text is shorter than a configured
                            ' position. The Catch then closes an open Options element and silently
                            ' drops the remaining options of this project.
                            If Not rWWY.x1 = "" And Len(rWWW.WWtext5) > 0 Then

                                ' The Options element is opened only when x1 of WWY is set and
                                ' WWtext5 is non-empty; settings in x2 to x6 alone never produce
                                ' it.
                                xw.WriteStartElement("Options")

                                If Not rWWY.x1 = "" Then
                                    ' Spaces in the configured text are replaced because XML
                                    ' attribute names cannot contain them, e.g. a setting "Lift
                                    ' vorhanden" gives the attribute Lift_vorhanden.
                                    xw.WriteAttributeString(rWWY.x1.Replace(" ", "_"), rWWW.WWtext5.Substring(0, 1))
                                End If

                                If Not rWWY.x2 = "" Then
                                    xw.WriteAttributeString(rWWY.x2.Replace(" ", "_"), rWWW.WWtext5.Substring(1, 1))
                                End If

                                If Not rWWY.x3 = "" Then
                                    xw.WriteAttributeString(rWWY.x3.Replace(" ", "_"), rWWW.WWtext5.Substring(2, 1))
                                End If

                                If Not rWWY.x4 = "" Then
                                    xw.WriteAttributeString(rWWY.x4.Replace(" ", "_"), rWWW.WWtext5.Substring(3, 1))
                                End If

                                If Not rWWY.x5 = "" Then
                                    xw.WriteAttributeString(rWWY.x5.Replace(" ", "_"), rWWW.WWtext5.Substring(4, 1))
                                End If

                                If Not rWWY.x6 = "" Then
                                    xw.WriteAttributeString(rWWY.x6.Replace(" ", "_"), rWWW.WWtext5.Substring(5, 1))
                                End If
                                xw.WriteEndElement()


                                ' The same flags are written a second time as the child elements
                                ' ProjektOption1 to ProjektOption6, each only when its setting is
                                ' present, after Options has already been closed.
                                If Not rWWY.x1 = "" Then
                                    xw.WriteElementString("ProjektOption1", rWWW.WWtext5.Substring(0, 1))
                                End If

                                If Not rWWY.x2 = "" Then
                                    xw.WriteElementString("ProjektOption2", rWWW.WWtext5.Substring(1, 1))
                                End If

                                If Not rWWY.x3 = "" Then
                                    xw.WriteElementString("ProjektOption3", rWWW.WWtext5.Substring(2, 1))
                                End If

                                If Not rWWY.x4 = "" Then
                                    xw.WriteElementString("ProjektOption4", rWWW.WWtext5.Substring(3, 1))
                                End If

                                If Not rWWY.x5 = "" Then
                                    xw.WriteElementString("ProjektOption5", rWWW.WWtext5.Substring(4, 1))
                                End If

                                If Not rWWY.x6 = "" Then
                                    xw.WriteElementString("ProjektOption6", rWWW.WWtext5.Substring(5, 1))
                                End If

                            End If
                        Catch
                            ' WriteState.Element means the Options start tag is still open, i.e.
                            ' the failure hit one of its attributes. A failure in the
                            ' ProjektOption part happens after Options was closed, so nothing is
                            ' ended here and PROJEKT correctly stays open.
                            If xw.WriteState = WriteState.Element Then xw.WriteEndElement()
                        End Try


                    End With

                    '---> Anhänge lesen
                    rWWW_ANHANGListe = New GBO.WWW_ANHANGListe
                    ' Project-level attachments are those with an empty unit number; area D
                    ' becomes Dokument elements and then area B becomes Bild elements, each sorted
                    ' by WAsort. The project number is inserted unquoted, as a number.
                    rWWW_ANHANGListe.Load_WWW_ANHANG_Liste("", "WHERE WAprojektnr = " & rPROJEKT.PJprojektnr & " And WAeinheitennr ='' AND WAbereich = 'D' ORDER BY WAsort")
                    If rWWW_ANHANGListe.Count_WWW_ANHANG > 0L Then
                        For ip = 1 To rWWW_ANHANGListe.Count_WWW_ANHANG
                            rWWW_ANHANG = New GBO.WWW_ANHANG
                            rWWW_ANHANG = rWWW_ANHANGListe.Get_WWW_ANHANG(ip)
                            Try
                                ' Only the part after the last backslash names the copy, e.g.
                                ' Projekte\807\Plan.pdf becomes Plan.pdf; a name without a
                                ' backslash is kept whole, because LastIndexOf returns -1.
                                ' Overwrite is on, so two attachments with the same file name
                                ' share one copy, the later one winning, and both elements point
                                ' to it.
                                System.IO.File.Copy(syFunktionen.xFilePath(gFilePath & rWWW_ANHANG._STfilename), TempdirUpload & rWWW_ANHANG._STfilename.Substring(rWWW_ANHANG._STfilename.LastIndexOf("\") + 1), True)
                                rFILE = New System.IO.FileInfo(TempdirUpload & rWWW_ANHANG._STfilename.Substring(rWWW_ANHANG._STfilename.LastIndexOf("\") + 1))
                                ' Sizes are summed before compression and only for copies that
                                ' succeeded.
                                FTPsize = FTPsize + rFILE.Length

                                ' The element is written only after the copy succeeded, so a
                                ' failed copy skips both the file and its element without any
                                ' message.
                                xw.WriteStartElement("Dokument")
                                xw.WriteElementString("Sort", rWWW_ANHANG.WAsort)
                                xw.WriteElementString("Titel", rWWW_ANHANG.WAtext)
                                xw.WriteElementString("Datei", rWWW_ANHANG._STfilename.Substring(rWWW_ANHANG._STfilename.LastIndexOf("\") + 1))
                                xw.WriteEndElement()

                            Catch ex As Exception
                            End Try

                        Next ip
                    End If

                    ' The same list object is loaded again, this time with the image query.
                    rWWW_ANHANGListe.Load_WWW_ANHANG_Liste("", "WHERE WAprojektnr = " & rPROJEKT.PJprojektnr & " AND WAeinheitennr ='' AND WAbereich = 'B' ORDER BY WAsort")
                    If rWWW_ANHANGListe.Count_WWW_ANHANG > 0L Then
                        For ip = 1 To rWWW_ANHANGListe.Count_WWW_ANHANG
                            rWWW_ANHANG = New GBO.WWW_ANHANG
                            rWWW_ANHANG = rWWW_ANHANGListe.Get_WWW_ANHANG(ip)
                            Try
                                System.IO.File.Copy(syFunktionen.xFilePath(gFilePath & rWWW_ANHANG._STfilename), TempdirUpload & rWWW_ANHANG._STfilename.Substring(rWWW_ANHANG._STfilename.LastIndexOf("\") + 1), True)
                                rFILE = New System.IO.FileInfo(TempdirUpload & rWWW_ANHANG._STfilename.Substring(rWWW_ANHANG._STfilename.LastIndexOf("\") + 1))
                                FTPsize = FTPsize + rFILE.Length

                                xw.WriteStartElement("Bild")
                                xw.WriteElementString("Sort", rWWW_ANHANG.WAsort)
                                xw.WriteElementString("Titel", rWWW_ANHANG.WAtext)
                                xw.WriteElementString("Datei", rWWW_ANHANG._STfilename.Substring(rWWW_ANHANG._STfilename.LastIndexOf("\") + 1))
                                xw.WriteEndElement()

                            Catch ex As Exception
                            End Try

                        Next ip
                    End If

                    ' Every project walks all rows of xTOPS and keeps only the units belonging to
                    ' it, so the work grows with projects times rows; a row whose project is not
                    ' in xPROJEKT is never exported.
                    For ip = 1 To xTOPS.Rows.Count
                        ic = 0L
                        ia = 0L
                        rTOP = New GBO.TOPS
                        ' The rTOP column holds the unit object itself. TOPS is a reference type,
                        ' as the Is Nothing test on rTOPA requires, so changes made below reach
                        ' the object stored in the row.
                        rTOP = xTOPS.Rows(ip - 1)("rTOP")
                        ' xProjektnr is converted to Double for the comparison; a non-numeric
                        ' entry throws, and the outer Catch turns that into a cancelled export.
                        If rTOP.TOPprojektnr = CType(xProjektnr, System.Double) Then
                            '---> TOP-verarbeiten
                            '+++ Log +++
                            With xTOPS.Rows(ip - 1)
                                BW.ReportProgress(xBW, .Item("Projekt") & " | " & .Item("Projektbezeichnung") & " | " & .Item("Einheit") & " | " & .Item("Bezeichnung"))
                            End With

                            rWWW = New GBO.WWW
                            ' "T" with the unit number reads the unit's own record, replacing the
                            ' project record held in rWWW until now.
                            rWWW = rWWW.Read_WWW("T", rPROJEKT.PJprojektnr, rTOP.TOPeinheitennr)
                            If rWWW Is Nothing Then rWWW = New GBO.WWW
                            rBAULOS = New GBO.BAULOS
                            rBAULOS = rBAULOS.Read_BAULOS(rTOP.TOPprojektnr, rTOP.TOPbaulos)
                            ' HWB values are resolved per unit: start from the project, then take
                            ' the Baulos value if it is above zero and its class unless that is a
                            ' single space. E.g. project 45.0 and B with Baulos 32.5 and " " gives
                            ' 32.5 and B.
                            xHWBwert = CType(rPROJEKT.PJhwbwert, Double)
                            xHWBklasse = rPROJEKT.PJhwbklasse
                            If Not rBAULOS Is Nothing Then
                                If rBAULOS.BLhwbwert > 0D Then xHWBwert = CType(rBAULOS.BLhwbwert, System.Double)
                                If Not rBAULOS.BLhwbklasse = " " Then xHWBklasse = rBAULOS.BLhwbklasse
                            Else
                                ' An empty Baulos record keeps the later read of BLbemerkung from
                                ' running on Nothing when no Baulos exists.
                                rBAULOS = New GBO.BAULOS()
                            End If

                            '---> Miete/Kauf
                            xAktionsart = IIf(rTOP.TOPmiete = (-1), "Miete", "Kauf")
                            ' TOPmiete = -1 is VB's True and selects Miete; any other value
                            ' selects Kauf. For projects of type M, both the kind and the HWB pair
                            ' come from the unit itself instead, replacing the project and Baulos
                            ' values even when the unit's fields are empty.
                            Dim isMv As Boolean = IIf(rPROJEKT.PJprojektart = "M", True, False)
                            If isMv Then
                                xAktionsart = IIf(rTOP.TOPobjektart = "M", "Miete", "Kauf")
                                xHWBwert = rTOP.TOPhwbwert
                                xHWBklasse = rTOP.TOPhwbklasse
                            End If

                            '---> Projekt 807 Zusammengegefefte Einheiten
                            If rTOP.TOPprojektnr = 807 Then
                                ' For project 807, a companion unit is looked up whose number is
                                ' this unit's trimmed number plus " A", e.g. "12 " gives "12 A".
                                ' Its areas are added onto this unit before anything is written,
                                ' and the sums stay in the object held in the xTOPS row.
                                Dim rTOPA As New GBO.TOPS()
                                Dim [sTOP] As String = String.Format("{0} A", Trim(rTOP.TOPeinheitennr))
                                rTOPA = rTOPA.Read_TOPS(rTOP.TOPprojektnr, [sTOP], "")
                                If Not rTOPA Is Nothing Then
                                    rTOP_OBERGRUPPE = rTOP
                                    rTOP.TOPwohnflaeche += rTOPA.TOPwohnflaeche
                                    rTOP.TOPnutzflaeche += rTOPA.TOPnutzflaeche
                                    rTOP.TOPterasse += rTOPA.TOPterasse
                                    rTOP.TOPterrbox += rTOPA.TOPterrbox
                                    rTOP.TOPbalkon += rTOPA.TOPbalkon
                                    rTOP.TOPloggia += rTOPA.TOPloggia
                                    rTOP.TOPgarten += rTOPA.TOPgarten
                                    rTOP.TOPkellerabteil += rTOPA.TOPkellerabteil
                                    rTOP.TOPsonstflaeche += rTOPA.TOPsonstflaeche
                                    rTOP_OBERGRUPPE = Nothing
                                End If
                            End If

                            ' A missing unit title is built here and used for Bezeichnung. For
                            ' unit type W it is the room count followed by the first match of
                            ' garden, floor DG, terrace or a plain flat; other types use the code
                            ' description. E.g. 3 rooms on DG gives "3-Zimmer Dachgeschosswohnung
                            ' (Top 12)".
                            If rWWW.WWtext1 = "" Then
                                Dim xBEZ As String = ""
                                If rTOP.TOPeinheitenart = "W" Then

                                    If rTOP.TOPzimmer > 0 Then
                                        ' Whole numbers use "#" and others "#.0", e.g. 3 gives
                                        ' 3-Zimmer and 2.5 gives 2,5-Zimmer under a German
                                        ' culture. Zero rooms adds nothing, and Trim removes the
                                        ' leading space, leaving "Wohnung (Top 5)".
                                        If Math.Ceiling(rTOP.TOPzimmer) = Math.Floor(rTOP.TOPzimmer) Then
                                            xBEZ = xBEZ & Format(rTOP.TOPzimmer, "#") & "-Zimmer"
                                        Else
                                            xBEZ = xBEZ & Format(rTOP.TOPzimmer, "#.0") & "-Zimmer"
                                        End If
                                    End If

                                    If rTOP.TOPgarten > 0D Then
                                        xBEZ = xBEZ & " Gartenwohnung"
                                    Else
                                        If rTOP.TOPgeschoss = "DG" Then
                                            xBEZ = xBEZ & " Dachgeschosswohnung"
                                        Else
                                            If rTOP.TOPterasse > 0D Then
                                                xBEZ = xBEZ & " Terrassenwohnung"
                                            Else
                                                xBEZ = xBEZ & " Wohnung"
                                            End If
                                        End If
                                    End If
                                Else
                                    xBEZ = GBO.A_BO.LadeCodebezeichnung("EINHEITENART", rTOP.TOPeinheitenart, "A")
                                End If
                                rWWW.WWtext1 = Trim(xBEZ) & " (Top " & rTOP.TOPeinheitennr & ")"
                            End If

                            ' TOP is written inside the open PROJEKT element and is closed only
                            ' after this unit's attachments.
                            xw.WriteStartElement("TOP")
                            xw.WriteElementString("KaufMiete", xAktionsart)
                            xw.WriteElementString("Baulos", rTOP.TOPbaulos)
                            xw.WriteElementString("Haus", rWWW.WWhaus)
                            xw.WriteElementString("Top", rTOP.TOPeinheitennr)
                            xw.WriteElementString("EinheitennrTG", rTOP.TOPeinheitennrTG)
                            xw.WriteElementString("GUID", rWWW.WWguid)
                            xw.WriteElementString("Art", GBO.A_BO.LadeCodebezeichnung("EINHEITENART", rTOP.TOPeinheitenart, "A"))
                            xw.WriteElementString("Bezeichnung", rWWW.WWtext1)
                            xw.WriteElementString("Topbeschreibung", rWWW.WWtext2)
                            xw.WriteElementString("BezeichnungIndividuell", rWWW.WWtext3)
                            xw.WriteElementString("Besonderes", rWWW.WWbes)
                            ' xAktionsart is always Kauf or Miete, so exactly one of the two price
                            ' blocks is written.
                            If xAktionsart = "Kauf" Then
                                Dim Status As String = ""
                                ' Only status "4" writes verkauft; every other status writes an
                                ' empty Status element.
                                If rTOP.TOPehstatus = "4" Then Status = "verkauft"
                                xw.WriteElementString("Status", Status)
                                ' xml_kaufpreis receives WWvktop and WWvktopz together with the
                                ' SOL plus ZUB totals, brutto and netto.
                                xw.WriteElementString("Verkaufspreis", xml_kaufpreis(rWWW.WWvktop, rTOP.TOPvkSOLbrutto + rTOP.TOPvkZUBbrutto, rTOP.TOPvkSOLnetto + rTOP.TOPvkZUBnetto, rWWW.WWvktopz))
                                ' Unlike most fields, these four amounts are written even when
                                ' zero, as 0.00 in the current culture's format.
                                xw.WriteElementString("Verkaufspreis_Portal_brutto", Format(rTOP.TOPvkSOLbrutto, "###,##0.00"))
                                xw.WriteElementString("Verkaufspreis_Portal_netto", Format(rTOP.TOPvkSOLnetto, "###,##0.00"))
                                xw.WriteElementString("Zubehoer_brutto", Format(rTOP.TOPvkZUBbrutto, "###,##0.00"))
                                xw.WriteElementString("Zubehoer_netto", Format(rTOP.TOPvkZUBnetto, "###,##0.00"))
                                ' TOPwbf -1 is written as True and any other value as False; the
                                ' amount and the rate stay empty unless they are positive.
                                xw.WriteElementString("WBF", IIf(rTOP.TOPwbf = (-1), "True", "False"))
                                xw.WriteElementString("WBFbetrag", IIf(rTOP.TOPwbfauto > 0D, Format(rTOP.TOPwbfauto, "###,##0.00"), ""))
                                xw.WriteElementString("Rate", IIf(rTOP.TOPrzrate > 0D, Format(rTOP.TOPrzrate, "###,##0.00"), ""))
                            End If
                            If xAktionsart = "Miete" Then
                                xw.WriteElementString("Status", IIf(rTOP.TOPehstatus2 = "6", "vermietet", ""))
                                ' IIf converts the amount itself to Boolean, so any non-zero
                                ' amount, even a negative one, is formatted, and only zero gives
                                ' an empty element.
                                xw.WriteElementString("MieteNetto", IIf(rTOP.TOPmieteN, Format(rTOP.TOPmieteN, "###,##0.00"), ""))
                                xw.WriteElementString("MieteBrutto", IIf(rTOP.TOPmieteB, Format(rTOP.TOPmieteB, "###,##0.00"), ""))
                                xw.WriteElementString("BKnetto", IIf(rTOP.TOPbkN, Format(rTOP.TOPbkN, "###,##0.00"), ""))
                                xw.WriteElementString("BKbrutto", IIf(rTOP.TOPbkB, Format(rTOP.TOPbkB, "###,##0.00"), ""))
                                xw.WriteElementString("Beschreibung", rTOP.TOPobjekt)
                                xw.WriteElementString("Ausstattung", rTOP.TOPausstattung)
                            End If
                            Try
                                ' Unlike the project Options, all six attributes are always
                                ' written, named opt1 to opt6 when a setting is empty, so WWtext5
                                ' needs six characters. E.g. "JN" writes two attributes, the third
                                ' Substring throws, and the Catch closes Options without writing
                                ' any TopOption element.
                                If Not rWWZ.x1 = "" And Len(rWWW.WWtext5) > 0 Then
                                    xw.WriteStartElement("Options")
                                    xw.WriteAttributeString(IIf(Not rWWZ.x1 = "", rWWZ.x1.Replace(" ", "_"), "opt1"), rWWW.WWtext5.Substring(0, 1))
                                    xw.WriteAttributeString(IIf(Not rWWZ.x2 = "", rWWZ.x2.Replace(" ", "_"), "opt2"), rWWW.WWtext5.Substring(1, 1))
                                    xw.WriteAttributeString(IIf(Not rWWZ.x3 = "", rWWZ.x3.Replace(" ", "_"), "opt3"), rWWW.WWtext5.Substring(2, 1))
                                    xw.WriteAttributeString(IIf(Not rWWZ.x4 = "", rWWZ.x4.Replace(" ", "_"), "opt4"), rWWW.WWtext5.Substring(3, 1))
                                    xw.WriteAttributeString(IIf(Not rWWZ.x5 = "", rWWZ.x5.Replace(" ", "_"), "opt5"), rWWW.WWtext5.Substring(4, 1))
                                    xw.WriteAttributeString(IIf(Not rWWZ.x6 = "", rWWZ.x6.Replace(" ", "_"), "opt6"), rWWW.WWtext5.Substring(5, 1))
                                    xw.WriteEndElement()
                                    If Not rWWZ.x1 = "" Then xw.WriteElementString("TopOption1", rWWW.WWtext5.Substring(0, 1))
                                    If Not rWWZ.x2 = "" Then xw.WriteElementString("TopOption2", rWWW.WWtext5.Substring(1, 1))
                                    If Not rWWZ.x3 = "" Then xw.WriteElementString("TopOption3", rWWW.WWtext5.Substring(2, 1))
                                    If Not rWWZ.x4 = "" Then xw.WriteElementString("TopOption4", rWWW.WWtext5.Substring(3, 1))
                                    If Not rWWZ.x5 = "" Then xw.WriteElementString("TopOption5", rWWW.WWtext5.Substring(4, 1))
                                    If Not rWWZ.x6 = "" Then xw.WriteElementString("TopOption6", rWWW.WWtext5.Substring(5, 1))
                                End If
                            Catch
                                If xw.WriteState = WriteState.Element Then xw.WriteEndElement()
                            End Try
                            ' Geschoss carries the code description, and GeschossCode carries the
                            ' result of LadeCodebezeichnung_3 for the same floor code.
                            xw.WriteElementString("Geschoss", GBO.A_BO.LadeCodebezeichnung("GESCHOSS", rTOP.TOPgeschoss, "A"))
                            xw.WriteElementString("GeschossCode", GBO.A_BO.LadeCodebezeichnung_3("GESCHOSS", rTOP.TOPgeschoss, "A"))
                            xw.WriteElementString("Ausrichtung", rTOP.TOPausrichtung)
                            ' The room count always has one decimal here, e.g. 3 gives 3.0 (3,0
                            ' under a German culture), unlike the generated title, which drops it
                            ' for whole numbers.
                            xw.WriteElementString("Zimmer", IIf(rTOP.TOPzimmer > 0, Format(rTOP.TOPzimmer, "##0.0"), ""))
                            xw.WriteElementString("Verkaufsfläche", IIf(rTOP.TOPwohnflaeche > 0, Format(rTOP.TOPwohnflaeche, "##,##0.00"), ""))
                            xw.WriteElementString("Terrasse", IIf(rTOP.TOPterasse > 0, Format(rTOP.TOPterasse, "#,##0.00"), ""))
                            xw.WriteElementString("Terrassenbox", IIf(rTOP.TOPterrbox > 0, Format(rTOP.TOPterrbox, "#,##0.00"), ""))
                            xw.WriteElementString("Balkon", IIf(rTOP.TOPbalkon > 0, Format(rTOP.TOPbalkon, "#,##0.00"), ""))
                            ' Balkon_Anzahl is taken from the unit's WWtext4 and defaults to 1
                            ' when that is empty. An area of zero writes an empty element, and a
                            ' negative area writes none at all.
                            If rTOP.TOPbalkon > 0 Then xw.WriteElementString("Balkon_Anzahl", IIf(rWWW.WWtext4 <> "", rWWW.WWtext4, "1"))
                            If rTOP.TOPbalkon = 0 Then xw.WriteElementString("Balkon_Anzahl", "")
                            xw.WriteElementString("Loggia", IIf(rTOP.TOPloggia > 0, Format(rTOP.TOPloggia, "#,##0.00"), ""))
                            xw.WriteElementString("Garten", IIf(rTOP.TOPgarten > 0, Format(rTOP.TOPgarten, "#,##0.00"), ""))
                            xw.WriteElementString("Keller", IIf(rTOP.TOPkellerabteil > 0, Format(rTOP.TOPkellerabteil, "#,##0.00"), ""))
                            xw.WriteElementString("Parkett", IIf(rTOP.TOPparkett > 0, Format(rTOP.TOPparkett, "#,##0.00"), ""))
                            xw.WriteElementString("Bodenfliesen", IIf(rTOP.TOPfliesenb > 0, Format(rTOP.TOPfliesenb, "#,##0.00"), ""))
                            xw.WriteElementString("Wandfliesen", IIf(rTOP.TOPfliesenw > 0, Format(rTOP.TOPfliesenw, "#,##0.00"), ""))
                            xw.WriteElementString("Türen", IIf(rTOP.TOPtüren > 0, Format(rTOP.TOPtüren, "###"), ""))
                            xw.WriteElementString("Bäder", IIf(rTOP.TOPbäder > 0, Format(rTOP.TOPbäder, "###"), ""))
                            xw.WriteElementString("Badewannen", IIf(rTOP.TOPwannen > 0, Format(rTOP.TOPwannen, "###"), ""))
                            xw.WriteElementString("WC", IIf(rTOP.TOPwc > 0, Format(rTOP.TOPwc, "###"), ""))
                            xw.WriteElementString("WC_Räume", IIf(rTOP.TOPwcraum > 0, Format(rTOP.TOPwcraum, "###"), ""))
                            xw.WriteElementString("Duschen", IIf(rTOP.TOPduschen > 0, Format(rTOP.TOPduschen, "###"), ""))
                            ' The unit's resolved HWB pair is written here, with the value in the
                            ' invariant culture.
                            xw.WriteElementString("HWBwert", xHWBwert.ToString(System.Globalization.CultureInfo.InvariantCulture))
                            xw.WriteElementString("HWBklasse", xHWBklasse)
                            If rBAULOS.BLbemerkung <> "" Then xw.WriteElementString("Baulos_Bemerkungen", rBAULOS.BLbemerkung)
                            Try
                                ' The seventh character of WWtext5 decides: "J" gives True and any
                                ' other character False, while a text shorter than seven
                                ' characters throws and falls back to False.
                                xw.WriteElementString("AttachmentsIndividuell", IIf(rWWW.WWtext5.Substring(6, 1) = "J", "True", "False"))
                            Catch
                                xw.WriteElementString("AttachmentsIndividuell", "False")
                            End Try

                            ' Unit attachments match this unit's number, with apostrophes doubled
                            ' for the SQL literal, e.g. O'1 becomes 'O''1'.
                            rWWW_ANHANGListe.Load_WWW_ANHANG_Liste("", "WHERE WAprojektnr = " & rPROJEKT.PJprojektnr & " AND WAeinheitennr ='" & Replace(rTOP.TOPeinheitennr, "'", "''") & "' AND WAbereich = 'D' ORDER BY WAsort")
                            If rWWW_ANHANGListe.Count_WWW_ANHANG > 0L Then
                                For ix = 1 To rWWW_ANHANGListe.Count_WWW_ANHANG
                                    rWWW_ANHANG = New GBO.WWW_ANHANG
                                    rWWW_ANHANG = rWWW_ANHANGListe.Get_WWW_ANHANG(ix)
                                    Try
                                        System.IO.File.Copy(syFunktionen.xFilePath(gFilePath & rWWW_ANHANG._STfilename), TempdirUpload & rWWW_ANHANG._STfilename.Substring(rWWW_ANHANG._STfilename.LastIndexOf("\") + 1), True)
                                        rFILE = New System.IO.FileInfo(TempdirUpload & rWWW_ANHANG._STfilename.Substring(rWWW_ANHANG._STfilename.LastIndexOf("\") + 1))
                                        FTPsize = FTPsize + rFILE.Length

                                        xw.WriteStartElement("Dokument")
                                        xw.WriteElementString("Sort", rWWW_ANHANG.WAsort)
                                        xw.WriteElementString("Titel", rWWW_ANHANG.WAtext)
                                        xw.WriteElementString("Datei", rWWW_ANHANG._STfilename.Substring(rWWW_ANHANG._STfilename.LastIndexOf("\") + 1))
                                        xw.WriteEndElement()

                                    Catch ex As Exception
                                    End Try

                                Next ix
                            End If

                            ' With gCustOpt14 set to J, only images whose WAhomepage is 1 to 4 are
                            ' exported; that value is also written as the image's Status.
                            If Not VELLENIA.syKonstanten.gCustOpt14 = "J" Then
                                rWWW_ANHANGListe.Load_WWW_ANHANG_Liste("", "WHERE WAprojektnr = " & rPROJEKT.PJprojektnr & " AND WAeinheitennr ='" & Replace(rTOP.TOPeinheitennr, "'", "''") & "' AND WAbereich = 'B' ORDER BY WAsort")
                            Else
                                rWWW_ANHANGListe.Load_WWW_ANHANG_Liste("", "WHERE WAprojektnr = " & rPROJEKT.PJprojektnr & " AND WAeinheitennr ='" & Replace(rTOP.TOPeinheitennr, "'", "''") & "' AND WAbereich = 'B' AND WAhomepage in ('1', '2', '3', '4') ORDER BY WAsort")
                            End If

                            If rWWW_ANHANGListe.Count_WWW_ANHANG > 0L Then
                                For ix = 1 To rWWW_ANHANGListe.Count_WWW_ANHANG
                                    rWWW_ANHANG = New GBO.WWW_ANHANG
                                    rWWW_ANHANG = rWWW_ANHANGListe.Get_WWW_ANHANG(ix)
                                    Try
                                        System.IO.File.Copy(syFunktionen.xFilePath(gFilePath & rWWW_ANHANG._STfilename), TempdirUpload & rWWW_ANHANG._STfilename.Substring(rWWW_ANHANG._STfilename.LastIndexOf("\") + 1), True)
                                        rFILE = New System.IO.FileInfo(TempdirUpload & rWWW_ANHANG._STfilename.Substring(rWWW_ANHANG._STfilename.LastIndexOf("\") + 1))
                                        FTPsize = FTPsize + rFILE.Length

                                        xw.WriteStartElement("Bild")
                                        xw.WriteElementString("Sort", rWWW_ANHANG.WAsort)
                                        xw.WriteElementString("Titel", rWWW_ANHANG.WAtext)
                                        xw.WriteElementString("Status", rWWW_ANHANG.WAhomepage)
                                        xw.WriteElementString("Datei", rWWW_ANHANG._STfilename.Substring(rWWW_ANHANG._STfilename.LastIndexOf("\") + 1))
                                        xw.WriteEndElement()

                                    Catch ex As Exception
                                    End Try
                                Next ix
                            End If

                            ' Closes the TOP element opened for this unit.
                            xw.WriteEndElement()

                        End If

                    Next ip

                    ' Closes PROJEKT after all rows have been scanned for this project.
                    xw.WriteEndElement()

                Next iProjekt

                xw.WriteEndElement()
                ' WriteEndDocument would also close any element still left open.
                xw.WriteEndDocument()

            Catch ex As Exception
                ' Any exception in the XML step reports its full text and cancels. The Finally
                ' still closes the writer, so the file is released before the cancellation check
                ' below.
                BW.ReportProgress(xBW, ex.ToString)
                BW.CancelAsync()
            Finally
                If Not (xw Is Nothing) Then
                    xw.Close()
                End If
            End Try

            ' A pending cancellation, such as the one set in the Catch above, ends the run here;
            ' the script writer is the one resource still open, so it is closed first.
            If BW.CancellationPending Then FTP.Close() : Exit Sub

            ' The megabyte figure is the uncompressed total of the copied attachments, without the
            ' XML, e.g. 3,670,016 bytes show as 3.5 MB.
            BW.ReportProgress(xBW, "Daten werden in ZIP-Archiv gespeichert ... (" & Format(FTPsize / 1024 / 1024, "####,###.##") & " MB)")

            Try
                ' The archive is written to Tempdir, outside the folder being packed, with the
                ' files of TempdirUpload at its root. A failure closes the script writer and
                ' rethrows to the caller.
                System.IO.Compression.ZipFile.CreateFromDirectory(TempdirUpload, Tempdir & "Pelvetor_Export.zip")
            Catch
                FTP.Close()
                Throw
            End Try

            BW.ReportProgress(xBW, "Daten wurden für FTP-Upload bereitgestellt")

            ' The script gets its transfer lines only now, after the archive exists.
            FTP.WriteLine("put Pelvetor_Export.zip")
            FTP.WriteLine("quit")
            FTP.Close()

            If BW.CancellationPending Then Exit Sub

            rFILE = New System.IO.FileInfo(Tempdir & "Pelvetor_Export.zip")
            ' From here on FTPsize is the size of the compressed archive.
            FTPsize = rFILE.Length

            BW.ReportProgress(xBW, "Daten werden an " & Parms.Server.ToUpper & " übertragen ... (" & Format(FTPsize / 1024 / 1024, "####,###.##") & " MB)")

            '---> Upload ausführen
            If Not Parms.FTPmodus = "*" Then
                ' With FTPmodus "*" nothing is uploaded, and the archive and the script remain in
                ' Tempdir.
                Try

                    Dim fopt As New WinSCP.SessionOptions

                    With fopt
                        .HostName = Parms.Server
                        .UserName = Parms.Benutzer
                        .Password = Parms.Kennwort

                        ' A configured host key fingerprint selects SFTP, and the TLS and mode
                        ' settings are then not applied. Otherwise plain FTP is used, with
                        ' explicit TLS when FTPtls is "TLS" and mode A or P; any other mode value
                        ' keeps the library default.
                        If Not Parms.FTPssh = "" Then
                            .Protocol = WinSCP.Protocol.Sftp
                            .SshHostKeyFingerprint = Parms.FTPssh
                        Else
                            .Protocol = WinSCP.Protocol.Ftp
                            If Parms.FTPtls = "TLS" Then .FtpSecure = WinSCP.FtpSecure.Explicit
                            If Parms.FTPmodus = "A" Then .FtpMode = WinSCP.FtpMode.Active
                            If Parms.FTPmodus = "P" Then .FtpMode = WinSCP.FtpMode.Passive
                        End If

                    End With


                    Using session As New WinSCP.Session

                        ' WinSCP logs to the same file name that was deleted before the script was
                        ' written.
                        session.SessionLogPath = Tempdir & "Pelvetor_FTP.log"
                        session.DebugLogLevel = 0

                        ' Connection and login errors thrown by Open, like errors thrown by
                        ' PutFiles, fall through to the outer Catch.
                        session.Open(fopt)

                        Dim novalue As WinSCP.TransferOptions = New WinSCP.TransferOptions With {
                            .TransferMode = WinSCP.TransferMode.Binary
                        }

                        ' An empty FTPdir gives "/Pelvetor_Export.zip" in the root. False keeps the
                        ' local archive.
                        Dim xOperation As WinSCP.TransferOperationResult = session.PutFiles(Tempdir & "Pelvetor_Export.zip", Parms.FTPdir & "/Pelvetor_Export.zip", False, novalue)

                        ' Check throws when any transfer failed. Both Catch blocks only log and
                        ' report, so the method ends normally even after a failed upload, and the
                        ' caller sees no exception.
                        Try

                            '---> Throw on any error
                            xOperation.Check()

                            '---> Print results
                            For Each xTransfer As WinSCP.TransferEventArgs In xOperation.Transfers
                                BW.ReportProgress(xBW, xTransfer.FileName & " wurde erfolgreich übertragen")
                            Next
                        Catch ex As Exception
                            GBO.A_BO.PelvetorLog("Fehler bei Upload: " & ex.ToString, "PORTALE")
                            BW.ReportProgress(xBW, "* Fehler bei Upload: " & ex.ToString)
                        End Try
                    End Using

                Catch ex As Exception
                    GBO.A_BO.PelvetorLog("Fehler bei Upload: " & ex.ToString, "PORTALE")
                    BW.ReportProgress(xBW, "* Fehler bei Upload: " & ex.ToString)
                End Try
            End If

        End With

        ' Blocks the calling thread for 300 ms before returning; the earlier Exit Sub paths skip
        ' this wait.
        Task.Delay(300).Wait()


    End Sub



#End Region


End Class
