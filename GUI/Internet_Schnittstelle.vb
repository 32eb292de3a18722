' Exports the projects chosen in this form, with their units and documents, to a web server by
' FTP. The load handler fills ListView1 from project web entries in their stored sort order, and
' the up/down buttons reorder that list. cmdOK_Click walks the list in that order and stores each
' position as the new sort value. It builds one XML file describing projects, units and documents,
' copies each document into a temporary www directory and adds a put line for it to an ftp command
' script. After the user confirms the totals, a batch file runs the Windows ftp client on that
' script, and checkFTPlog scans the resulting log for failures.
#Region "IMPORTS"
Imports System.IO
Imports System.Xml
Imports System.Text
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GBO
Imports GBO.A_BO
#End Region
Public Class Internet_Schnittstelle
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub
#End Region
#Region "EVENTS"
    ''' <summary>
    ''' Runs the whole export. The XML file and the ftp script are written side by side: each
    ''' document's put line is added in the same step that writes its Dokument element, and the
    ''' script only gets its final put and quit lines after the XML has been closed. Any exception
    ''' while building stops the run before anything is uploaded.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim I As Long, iU As Long, X As Long
        Dim G_WWW As New WWW

        ' The work directory is wiped and recreated on every run, so the log and script from a
        ' previous run cannot be mistaken for this one.
        syFunktionen.DeleteDirectory(gTempPath & "\www", True)
        If Not syFunktionen.CreateDirectory(gTempPath & "\www") Then
            MsgBox("Arbeitsverzeichnis » " & gTempPath & "\www « konnte nicht erstellt werden.", MsgBoxStyle.Critical, "Internet-Schnittstelle")
            Exit Sub
        Else
            syFunktionen.FileDelete(gTempPath & "\www\Pelvetor_FTP.log")
        End If

        ' 2023-09-12 == Parameter WWW-Schnittstelle vorhanden?
        Dim G_Param As New Parameter
        With G_Param
            .Code_lesen("*PAR", "WWW")
            ' Server, the two login lines and the remote directory (x1 to x4) are all required; x5
            ' is optional and only switches passive mode on.
            If .x1 = "" Or .x2 = "" Or .x3 = "" Or .x4 = "" Then
                MsgBox("Einstellungen für Internet-Export sind unvollständig" & Chr(13) & Chr(10) & "(Codetabelle - *PAR/WWW)", MsgBoxStyle.Critical, "Internet-Schnittstelle")
                Exit Sub
            End If
        End With
        ' Script for the ftp client, which is run with -n so no automatic login happens: the user
        ' command reads the next two lines as its user name and password answers. Code page 1252
        ' matches the CHCP 1252 in the batch file, so file names with umlauts reach the server as
        ' written.
        Dim swFTP As StreamWriter = New StreamWriter(gTempPath & "\www\Pelvetor_FTP.txt", False, System.Text.Encoding.GetEncoding(1252))
        swFTP.WriteLine("user")
        swFTP.WriteLine(G_Param.x2)
        swFTP.WriteLine(G_Param.x3)
        swFTP.WriteLine("binary")
        If G_Param.x5 = "P" Then swFTP.WriteLine("quote pasv")
        swFTP.WriteLine("cd " & G_Param.x4)

        ' 2022-05-05 == Beschriftung der X-Felder
        Dim X_PRJ = New WWW() With {
            .WWtext1 = "Beschreibung-1",
            .WWtext2 = "Beschreibung-2",
            .WWtext3 = "Beschreibung-3",
            .WWtext4 = "Beschreibung-4",
            .WWtext5 = "Beschreibung-5"}
        ' X_PRJ and X_TOP only hold the XML element names for the five free text fields of project
        ' and unit web entries. Changing a WWtext value here renames that element in the export,
        ' and each value must stay a valid XML name.
        Dim X_TOP = New WWW() With {
            .WWtext1 = "Beschreibung-1",
            .WWtext2 = "Beschreibung-2",
            .WWtext3 = "Beschreibung-3",
            .WWtext4 = "Beschreibung-4",
            .WWtext5 = "Beschreibung-5"}

        ' The wait cursor stays on until the run ends; every exit from here on sets it back to the
        ' default itself.
        Cursor = Cursors.WaitCursor
        Me.ListBox1.Items.Clear()
        ListText("=== Internet-Export  START =================================")
        ' This starts at 1 because Pelvetor_Export.xml is uploaded as one extra file at 551.
        Dim sngDateienGesamt As Long = 1, lngGroesseGesamt As Long
        ' Per-project and per-unit counters feed both the progress lines and the running totals,
        ' and are reset at the start of each project or unit.
        Dim lngGroesseProjekt As Long, lngDateienProjekt As Long
        Dim lngGroesseEinheit As Long, lngDateienEinheit As Long
        Dim XMLwriter As XmlTextWriter = Nothing
        Try
            ' Nesting built below: the root element holds one PROJEKT per list entry; inside it
            ' come the project's Dokument elements and one TOP per unit, and each TOP holds its
            ' own Dokument elements.
            XMLwriter = New XmlTextWriter(gTempPath & "\www\Pelvetor_Export.xml", Encoding.UTF8)
            XMLwriter.Formatting = Formatting.Indented
            XMLwriter.WriteStartDocument(True)
            XMLwriter.WriteStartElement("Pelvetor")

            Dim strKey As String
            ' List position, not database order, decides the project order in the XML and the
            ' stored sort value.
            For iPrj As Integer = 1 To ListView1.Items.Count
                lngGroesseProjekt = 0 : lngDateienProjekt = 0

                ' The load handler builds the item text as the project number padded to ten
                ' characters, then "| " and the name, so the part before the first "|" is the
                ' number. MoveListViewItem swaps every subitem text, so the number always moves
                ' with its row.
                strKey = ListView1.Items(iPrj - 1).Text.Split(New Char() {"|"c}).GetValue(0).substring(0)
                Dim oP As New PROJEKT
                oP = oP.Read_PROJEKT(CLng(strKey))
                Dim G_WWW1 As New WWW
                G_WWW1 = G_WWW1.Read_WWW("P", oP.PJprojektnr, "*")
                ' Writes the 1-based list position back, so the next load, which orders by WWsort,
                ' shows the projects in the order just exported; moving the third project up twice
                ' gives it sort 1.
                G_WWW1.WWsort = iPrj   ' sortierreihenfolge im portal
                G_WWW1.Update_WWW(G_WWW1)

                ListText("Projekt " & oP.PJprojektnr & " (" & oP.PJname.ToUpper & ") verarbeiten ...")
                XMLwriter.WriteStartElement("PROJEKT")
                XMLwriter.WriteElementString("Projektnummer", CStr(oP.PJprojektnr))
                XMLwriter.WriteElementString("Bezeichnung", oP.PJname)
                XMLwriter.WriteElementString("Projektcode", oP.PJkurzzeichen)
                XMLwriter.WriteElementString("Bereich", LadeCodebezeichnung("BEREICH", oP.PJbereich, "A"))
                XMLwriter.WriteElementString("Projektart", LadeCodebezeichnung("PROJEKTART", oP.PJprojektart, "A"))
                XMLwriter.WriteElementString("Status", LadeCodebezeichnung("PROJEKTSTATUS", oP.PJprojektstatus, "A"))

                ' Optional project fields are written only when filled: strings when not empty,
                ' counts when not zero. A missing element therefore means no value, not an empty
                ' one.
                If oP.PJort <> "" Then
                    ' Postal code and place are joined with a space and trimmed, so an empty
                    ' postal code leaves just the place name.
                    XMLwriter.WriteElementString("Ort", Trim(Trim(oP.PJplz) & " " & oP.PJort))
                End If
                If oP.PJstrasse <> "" Then
                    XMLwriter.WriteElementString("Strasse", oP.PJstrasse)
                End If
                If oP.PJlage <> "" Then
                    XMLwriter.WriteElementString("Lage", oP.PJlage)
                End If
                If oP.PJkggemeinde <> "" Then
                    XMLwriter.WriteElementString("Katastralgemeinde", oP.PJkggemeinde)
                End If
                If oP.PJgstnummer <> "" Then
                    XMLwriter.WriteElementString("GSTNR", oP.PJgstnummer)
                End If
                If oP.PJeinlagezahl <> "" Then
                    XMLwriter.WriteElementString("EZ", oP.PJeinlagezahl)
                End If
                If oP.PJeinheiten <> 0 Then
                    XMLwriter.WriteElementString("Einheiten", Format(oP.PJeinheiten, "####0"))
                End If
                If oP.PJgewerbe <> 0 Then
                    XMLwriter.WriteElementString("Gewerbe", Format(oP.PJgewerbe, "####0"))
                End If
                If oP.PJtiefgarage <> 0 Then
                    XMLwriter.WriteElementString("Tiefgaragenplätze", Format(oP.PJtiefgarage, "####0"))
                End If
                If oP.PJabstellplaetze <> 0 Then
                    XMLwriter.WriteElementString("Abstellplätze", Format(oP.PJabstellplaetze, "####0"))
                End If
                If oP.PJparkplaetze <> 0 Then
                    XMLwriter.WriteElementString("Carports", Format(oP.PJparkplaetze, "####0"))
                End If
                If oP.PJbemerkung <> "" Then
                    XMLwriter.WriteElementString("Bemerkungen", oP.PJbemerkung)
                End If

                ' Free text fields come out as elements named by X_PRJ, each only when its text is
                ' not empty.
                If Not G_WWW1 Is Nothing Then
                    If G_WWW1.WWtext1 <> "" Then XMLwriter.WriteElementString(X_PRJ.WWtext1, G_WWW1.WWtext1)
                    If G_WWW1.WWtext2 <> "" Then XMLwriter.WriteElementString(X_PRJ.WWtext2, G_WWW1.WWtext2)
                    If G_WWW1.WWtext3 <> "" Then XMLwriter.WriteElementString(X_PRJ.WWtext3, G_WWW1.WWtext3)
                    If G_WWW1.WWtext4 <> "" Then XMLwriter.WriteElementString(X_PRJ.WWtext4, G_WWW1.WWtext4)
                    If G_WWW1.WWtext5 <> "" Then XMLwriter.WriteElementString(X_PRJ.WWtext5, G_WWW1.WWtext5)
                End If

                Dim myDOK_PJ As New DOK_PJListe, xDok As DOK_PJ
                ' Only documents flagged for the web (STweb = -1, the Boolean True value) and not
                ' inactive are taken, sorted by hash, which is also written as the Sort element.
                myDOK_PJ.Load_DOK_PJ_Liste("", "WHERE DPJprojektnr = " & oP.PJprojektnr & " AND STweb = -1 AND STinaktiv = 0 ORDER BY MIVILOR.SThash", False)
                If myDOK_PJ.Count_DOK_PJ > 0 Then

                    iU = myDOK_PJ.Count_DOK_PJ
                    For I = 1 To iU
                        xDok = New DOK_PJ
                        xDok = myDOK_PJ.Get_DOK_PJ(I)
                        ' The document is copied flat into the work directory under the part of
                        ' its stored path after the last backslash; a path with no backslash gives
                        ' LastIndexOf -1 and so keeps the whole name. The copy overwrites, so two
                        ' documents with the same file name leave only the later copy, while both
                        ' still get a put line.
                        File.Copy(syFunktionen.xFilePath(gFilePath & xDok._STfilename), (gTempPath & "\www\" & xDok._STfilename.Substring(xDok._STfilename.LastIndexOf("\") + 1)), True)
                        Dim fi As FileInfo = New System.IO.FileInfo(gTempPath & "\www\" & xDok._STfilename.Substring(xDok._STfilename.LastIndexOf("\") + 1))
                        ' Size is measured on the copy, so the totals reflect what will actually
                        ' be uploaded.
                        lngGroesseProjekt += fi.Length
                        lngDateienProjekt += 1
                        XMLwriter.WriteStartElement("Dokument")
                        XMLwriter.WriteElementString("Sort", xDok._SThash)
                        XMLwriter.WriteElementString("Titel", xDok._STtitel)
                        If xDok._STdescription <> "" Then
                            XMLwriter.WriteElementString("Text", xDok._STdescription)
                        End If
                        ' The Klasse element appears only when the code table gives a non-blank
                        ' description for the document class.
                        If Len(Trim(LadeCodebezeichnung("DOKUMENTKLASSE", xDok._STklasse, "A"))) > 0 Then
                            XMLwriter.WriteElementString("Klasse", LadeCodebezeichnung("DOKUMENTKLASSE", xDok._STklasse, "A"))
                        End If
                        XMLwriter.WriteElementString("Datei", xDok._STfilename.Substring(xDok._STfilename.LastIndexOf("\") + 1))
                        XMLwriter.WriteEndElement()
                        ' The put line uses the same bare file name as the copy and the Datei
                        ' element, so each uploaded file matches its XML reference.
                        swFTP.WriteLine("put " & xDok._STfilename.Substring(xDok._STfilename.LastIndexOf("\") + 1))
                    Next I
                    ' Bytes divided twice by 1024 give MB; 3,145,728 bytes show as 3.00 MB.
                    ListText(Format(lngDateienProjekt, "##0") & " Dateien | " & Format(lngGroesseProjekt / 1024 / 1024, "###,##0.00") & " MB")
                    lngGroesseGesamt += lngGroesseProjekt
                    sngDateienGesamt += lngDateienProjekt
                End If

                Dim G_TOPS As New TOPSListe, G_TOP As TOPS
                ' Takes units flagged for the web and not marked deleted with '*', in unit number
                ' order. A project with no such units still gets its PROJEKT element, just with no
                ' TOP elements.
                G_TOPS.Load_TOPS_Liste("", "WHERE TOPprojektnr = " & oP.PJprojektnr & " AND TOPweb = -1 AND TOPloek <> '*' ORDER BY TOPeinheitennr", False)
                iU = G_TOPS.Count_TOPS
                For I = 1 To iU
                    lngGroesseEinheit = 0 : lngDateienEinheit = 0
                    G_TOP = New TOPS
                    G_TOP = G_TOPS.Get_TOPS(I)

                    Dim G_WWW2 As New WWW
                    ' The unit's web entry is read by type "T", project number and unit number;
                    ' when Read_WWW returns Nothing, no free text elements are written for that
                    ' unit.
                    G_WWW2 = G_WWW2.Read_WWW("T", oP.PJprojektnr, G_TOP.TOPeinheitennr)

                    XMLwriter.WriteStartElement("TOP")
                    XMLwriter.WriteElementString("Top", G_TOP.TOPeinheitennr)
                    If G_TOP.TOPparifizierung <> "" Then
                        XMLwriter.WriteElementString("TopParifiziert", G_TOP.TOPparifizierung)
                    End If
                    XMLwriter.WriteElementString("Art", LadeCodebezeichnung("EINHEITENART", G_TOP.TOPeinheitenart, "A"))
                    If G_TOP.TOPehstatus <> "" Then
                        XMLwriter.WriteElementString("Status", LadeCodebezeichnung("EHSTATUS", G_TOP.TOPehstatus, "A"))
                    End If

                    ' For projects whose PJprojektart is "M", the unit also gets its object type
                    ' and its short and long descriptions; other projects skip these elements.
                    If oP.PJprojektart = "M" Then
                        XMLwriter.WriteElementString("Kauf_Miete", LadeCodebezeichnung("OBJEKTART", G_TOP.TOPobjektart, "A"))
                        If G_TOP.TOPobjektKurz <> "" Then
                            XMLwriter.WriteElementString("Kurzbeschreibung", G_TOP.TOPobjektKurz)
                        End If
                        If G_TOP.TOPobjekt <> "" Then
                            XMLwriter.WriteElementString("Beschreibung", G_TOP.TOPobjekt)
                        End If
                    End If
                    XMLwriter.WriteElementString("Geschoss", LadeCodebezeichnung("GESCHOSS", G_TOP.TOPgeschoss, "A"))
                    If G_TOP.TOPzimmer <> 0 Then
                        XMLwriter.WriteElementString("Zimmer", Format(G_TOP.TOPzimmer, "##0.0"))
                    End If

                    ' Projects other than "M" export the four price fields as sale prices with one
                    ' decimal place.
                    If oP.PJprojektart <> "M" Then
                        If G_TOP.TOPvkpreisbrutto <> 0 Then
                            XMLwriter.WriteElementString("VK_brutto", Format(G_TOP.TOPvkpreisbrutto, "##,###,##0.0"))
                        End If
                        If G_TOP.TOPvkpreisnetto <> 0 Then
                            XMLwriter.WriteElementString("VK_netto", Format(G_TOP.TOPvkpreisnetto, "##,###,##0.0"))
                        End If

                        If G_TOP.TOPvkISTbrutto <> 0 Then
                            XMLwriter.WriteElementString("VK_brutto_IST", Format(G_TOP.TOPvkISTbrutto, "##,###,##0.0"))
                        End If
                        If G_TOP.TOPvkISTnetto <> 0 Then
                            XMLwriter.WriteElementString("VK_netto_IST", Format(G_TOP.TOPvkISTnetto, "##,###,##0.0"))
                        End If
                    Else
                        ' Within "M" projects, units with object type "K" export only the gross
                        ' price, as VK_Brutto. All other units reuse the same four price fields
                        ' under rent and operating cost names, with two decimals.
                        If G_TOP.TOPobjektart = "K" Then
                            If G_TOP.TOPvkpreisbrutto <> 0 Then
                                XMLwriter.WriteElementString("VK_Brutto", Format(G_TOP.TOPvkpreisbrutto, "##,###,##0.00"))
                            End If
                        Else
                            If G_TOP.TOPvkpreisnetto <> 0 Then
                                XMLwriter.WriteElementString("Miete_Netto", Format(G_TOP.TOPvkpreisnetto, "#,###,##0.00"))
                            End If
                            If G_TOP.TOPvkpreisbrutto <> 0 Then
                                XMLwriter.WriteElementString("Miete_Brutto", Format(G_TOP.TOPvkpreisbrutto, "#,###,##0.00"))
                            End If
                            If G_TOP.TOPvkISTnetto <> 0 Then
                                XMLwriter.WriteElementString("Betriebskosten_Netto", Format(G_TOP.TOPvkISTnetto, "#,###,##0.00"))
                            End If
                            If G_TOP.TOPvkISTbrutto <> 0 Then
                                XMLwriter.WriteElementString("Betriebskosten_Brutto", Format(G_TOP.TOPvkISTbrutto, "#,###,##0.00"))
                            End If
                        End If

                    End If

                    If G_TOP.TOPvkbemnetto <> "" Then
                        XMLwriter.WriteElementString("Bemerkungen", G_TOP.TOPvkbemnetto)
                    End If

                    If G_TOP.TOPnutzflaeche <> 0 Then
                        XMLwriter.WriteElementString("Nutzfläche", Format(G_TOP.TOPnutzflaeche, "#,##0.00"))
                    End If

                    If G_TOP.TOPwohnflaeche <> 0 Then
                        XMLwriter.WriteElementString("Verkaufsfläche", Format(G_TOP.TOPwohnflaeche, "##,##0.00"))
                    End If

                    If G_TOP.TOPterasse <> 0 Then
                        XMLwriter.WriteElementString("Terrasse", Format(G_TOP.TOPterasse, "##,##0.00"))
                    End If
                    If G_TOP.TOPterrbox <> 0 Then
                        XMLwriter.WriteElementString("Terrassenbox", Format(G_TOP.TOPterrbox, "##,##0.00"))
                    End If
                    If G_TOP.TOPbalkon <> 0 Then
                        XMLwriter.WriteElementString("Balkon", Format(G_TOP.TOPbalkon, "#,##0.00"))
                    End If

                    If G_TOP.TOPgarten <> 0 Then
                        XMLwriter.WriteElementString("Garten", Format(G_TOP.TOPgarten, "#,##0.00"))
                    End If
                    If G_TOP.TOPloggia <> 0 Then
                        XMLwriter.WriteElementString("Loggia", Format(G_TOP.TOPloggia, "#,##0.00"))
                    End If
                    If G_TOP.TOPkellerabteil <> 0 Then
                        XMLwriter.WriteElementString("Keller", Format(G_TOP.TOPkellerabteil, "#,##0.00"))
                    End If

                    ' The other-area element is written only when both the value and its type code
                    ' are set. Its element name is the code table description of that type, so
                    ' that description must be a valid XML name for the writer to accept it.
                    If G_TOP.TOPsonstige <> 0 And G_TOP.TOPsonstflaeche <> "0" Then
                        XMLwriter.WriteElementString(LadeCodebezeichnung("SONSTFLAECHE", G_TOP.TOPsonstflaeche, "A"), Format(G_TOP.TOPsonstige, "#,##0.00"))
                    End If

                    If Not G_WWW2 Is Nothing Then
                        If G_WWW2.WWtext1 <> "" Then XMLwriter.WriteElementString(X_TOP.WWtext1, G_WWW2.WWtext1)
                        If G_WWW2.WWtext2 <> "" Then XMLwriter.WriteElementString(X_TOP.WWtext2, G_WWW2.WWtext2)
                        If G_WWW2.WWtext3 <> "" Then XMLwriter.WriteElementString(X_TOP.WWtext3, G_WWW2.WWtext3)
                        If G_WWW2.WWtext4 <> "" Then XMLwriter.WriteElementString(X_TOP.WWtext4, G_WWW2.WWtext4)
                        If G_WWW2.WWtext5 <> "" Then XMLwriter.WriteElementString(X_TOP.WWtext5, G_WWW2.WWtext5)
                    End If

                    Dim myDOK_TOP As New DOK_TOPListe
                    ' Unit numbers are strings, so any single quote is doubled to keep the SQL
                    ' literal intact; the project number is numeric and goes in unquoted.
                    myDOK_TOP.Load_DOK_TOP_Liste("", "WHERE DTOprojektnr = " & G_TOP.TOPprojektnr & " AND DTOeinheitennr = '" & Replace(G_TOP.TOPeinheitennr, "'", "''") & "' AND STweb = -1 AND STinaktiv = 0 ORDER BY MIVILOR.SThash", False)
                    If myDOK_TOP.Count_DOK_TOP > 0 Then

                        ' The unit loop evaluated its For limit once when it started, so
                        ' overwriting iU here does not change how many units are processed.
                        iU = myDOK_TOP.Count_DOK_TOP
                        For X = 1 To iU
                            Dim myDoT As New DOK_TOP
                            myDoT = myDOK_TOP.Get_DOK_TOP(X)
                            File.Copy(syFunktionen.xFilePath(gFilePath & myDoT._STfilename), (gTempPath & "\www\" & myDoT._STfilename.Substring(myDoT._STfilename.LastIndexOf("\") + 1)), True)
                            Dim fi As FileInfo = New System.IO.FileInfo(gTempPath & "\www\" & myDoT._STfilename.Substring(myDoT._STfilename.LastIndexOf("\") + 1))
                            lngGroesseEinheit = lngGroesseEinheit + fi.Length
                            lngDateienEinheit = lngDateienEinheit + 1
                            XMLwriter.WriteStartElement("Dokument")
                            XMLwriter.WriteElementString("Sort", myDoT._SThash)
                            ' Unit documents look up their class in DOKUMENTGRUPPE and write it as
                            ' Gruppe, unlike project documents, which use DOKUMENTKLASSE and
                            ' Klasse.
                            If Len(Trim(LadeCodebezeichnung("DOKUMENTGRUPPE", myDoT._STklasse, "A"))) > 0 Then
                                XMLwriter.WriteElementString("Gruppe", LadeCodebezeichnung("DOKUMENTGRUPPE", myDoT._STklasse, "A"))
                            End If
                            XMLwriter.WriteElementString("Titel", myDoT._STtitel)
                            If myDoT._STdescription <> "" Then
                                XMLwriter.WriteElementString("Text", myDoT._STdescription)
                            End If
                            XMLwriter.WriteElementString("Datei", myDoT._STfilename.Substring(myDoT._STfilename.LastIndexOf("\") + 1))
                            XMLwriter.WriteEndElement()
                            swFTP.WriteLine("put " & myDoT._STfilename.Substring(myDoT._STfilename.LastIndexOf("\") + 1))
                        Next X
                    End If
                    ' Closes the TOP element; the PROJEKT element is closed once the unit loop is
                    ' done.
                    XMLwriter.WriteEndElement()
                    ListText("Einheit " & oP.PJprojektnr & "-" & G_TOP.TOPeinheitennr & " verarbeitet ... " & Format(lngDateienEinheit, "##0") & " Dateien | " & Format(lngGroesseEinheit / 1024 / 1024, "###,##0.00") & " MB")
                    ' Unit totals are added even when the unit had no documents, which adds zero.
                    lngGroesseGesamt += lngGroesseEinheit
                    sngDateienGesamt += lngDateienEinheit
                Next I
                XMLwriter.WriteEndElement()

            Next iPrj
            XMLwriter.WriteEndElement()
            XMLwriter.WriteEndDocument()
        Catch ex As Exception
            ' The partial XML and script stay in the work directory but nothing is uploaded, and
            ' the next run deletes them. Finally still closes the XML writer on this exit.
            MessageBox.Show(ex.ToString)
            swFTP.Close()
            Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        Finally
            If XMLwriter IsNot Nothing Then
                XMLwriter.Close()
            End If
        End Try

        ' The XML file is put last, after every document it references.
        swFTP.WriteLine("put Pelvetor_Export.xml")
        swFTP.WriteLine("quit")
        swFTP.Close()

        ' The file count includes the XML file through the start value 1, but the size covers only
        ' the copied documents. Cancel leaves the built files in place and never runs ftp.
        rC = MsgBox("Es werden " & sngDateienGesamt & " Dateien mit einer Größe von " & Format(lngGroesseGesamt / 1024 / 1024, "####,###.##") & " MB übertragen", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, "Internet-Schnittstelle")
        If rC = vbCancel Then
            ListText("...")
            ListText("Verarbeitung abgebrochen ***")
            Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ' The server name goes straight into the batch command line, so only letters, digits,
        ' dots, colons and hyphens are accepted.
        If Not System.Text.RegularExpressions.Regex.IsMatch(G_Param.x1, "^[A-Za-z0-9.:\-]+$") Then
            MsgBox("Ungültiger Servername in den Einstellungen für Internet-Export" & Chr(13) & Chr(10) & "(Codetabelle - *PAR/WWW)", MsgBoxStyle.Critical, "Internet-Schnittstelle")
            Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ListText("...")
        ListText("Daten werden an " & G_Param.x1.ToUpper & " übertragen ...")

        ' The batch file switches to the drive of gTempPath, changes to its www directory and sets
        ' code page 1252. It then runs ftp with -i (no prompt per file), -n and the script,
        ' sending output to the log. With gTempPath "D:\Temp" this gives "D:" and "cd \Temp\www",
        ' so gTempPath must start with a drive letter, colon and backslash.
        Dim FTP As StreamWriter = New StreamWriter(gTempPath & "\www\Pelvetor_FTP.cmd")
        FTP.WriteLine(gTempPath.Substring(0, 2))
        FTP.WriteLine("cd \" & gTempPath.Substring(3) & "\www")
        FTP.WriteLine("CHCP 1252")
        FTP.WriteLine("FTP -i -n -s:Pelvetor_FTP.txt " & G_Param.x1 & " > Pelvetor_FTP.log")
        FTP.Close()
        ' Shell waits for the batch file to finish, so the log is complete before checkFTPlog
        ' reads it.
        Shell(gAZ & gTempPath & "\www\Pelvetor_FTP.cmd" & gAZ, vbHide, True)

        ListText("...")
        ListText("=== Internet-Export  ENDE ==================================")

        checkFTPlog()

        Cursor = System.Windows.Forms.Cursors.Default

        ' After one run the export cannot be started again from this form. The exit button becomes
        ' a close that sets gCmdRC to "ok", and the log button becomes available.
        cmdOK.Enabled = False
        cmdExit.Text = "Beenden"
        cmdExit.Refresh()
        cmdLOG.Enabled = True
    End Sub

    ''' <summary>
    ''' Sets gCmdRC to "ok" when the button text was changed at the end of cmdOK_Click, otherwise to
    ''' "exit", then disposes the form.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If cmdExit.Text = "Beenden" Then
            gCmdRC = "ok"
        Else
            gCmdRC = "exit"
        End If
        Dispose()
    End Sub

    Private Sub cmdLOG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLOG.Click
        ' Opens the last ftp log in Notepad; the returned process id is not used.
        Dim intPID As Integer = Shell("notepad " & gAZ & gTempPath & "\www\Pelvetor_FTP.log" & gAZ, AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' Adds a progress line and selects it so the list scrolls to the newest entry. The list is
    ''' repainted at once because the export runs on the UI thread and the form would otherwise not
    ''' update until the export ends. The text is also passed to the shared log under the category
    ''' INTERNET.
    ''' </summary>
    Private Sub ListText(ByVal nText As String)
        ListBox1.Items.Add(nText)
        ListBox1.SelectedIndex = ListBox1.Items.Count - 1
        ListBox1.Refresh()
        PelvetorLog(nText, "INTERNET")
    End Sub

    ''' <summary>
    ''' Moves the selected row one place by swapping the texts of all its subitems with the
    ''' neighbouring row, rather than moving the item. Selection and focus move along, so repeated
    ''' clicks keep moving the same project. Nothing happens with no selection, on the first row
    ''' going up or on the last row going down; only the first selected row moves.
    ''' </summary>
    Private Sub MoveListViewItem(ByRef lv As ListView, ByVal moveUp As Boolean)
        If lv.SelectedItems Is Nothing OrElse lv.SelectedItems.Count = 0 Then Return

        Dim iCol, iPos As Integer, sVal As String

        With lv
            iPos = .SelectedItems(0).Index
            If moveUp Then
                If iPos = 0 Then Return
                For iCol = 0 To .Items(iPos).SubItems.Count - 1
                    sVal = .Items(iPos - 1).SubItems(iCol).Text
                    .Items(iPos - 1).SubItems(iCol).Text = .Items(iPos).SubItems(iCol).Text
                    .Items(iPos).SubItems(iCol).Text = sVal
                Next
                .Items(iPos - 1).Selected = True
                .Items(iPos - 1).Focused = True
                .Items(iPos).Selected = False
                .Items(iPos).Focused = False
                .Refresh()
                .Focus()
            Else
                If iPos = .Items.Count - 1 Then Return
                For iCol = 0 To .Items(iPos).SubItems.Count - 1
                    sVal = .Items(iPos + 1).SubItems(iCol).Text
                    .Items(iPos + 1).SubItems(iCol).Text = .Items(iPos).SubItems(iCol).Text
                    .Items(iPos).SubItems(iCol).Text = sVal
                Next
                .Items(iPos + 1).Selected = True
                .Items(iPos + 1).Focused = True
                .Items(iPos).Selected = False
                .Items(iPos).Focused = False
                .Refresh()
                .Focus()
            End If
        End With
    End Sub

    Private Sub btnUP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUP.Click
        MoveListViewItem(ListView1, True)
    End Sub

    Private Sub btnDOWN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDOWN.Click
        MoveListViewItem(ListView1, False)
    End Sub

    ''' <summary>
    ''' Lists only projects that have a project web entry (type P, number above zero) and whose
    ''' project record can be read with PJweb set, in WWsort order.
    ''' </summary>
    Private Sub Internet_Schnittstelle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 2019-03-04 == Projekte aufbauen
        Dim WWWList = New WWWListe
        WWWList.Load_WWW_Liste("", "WHERE WWart = 'P' AND WWprojektnr > 0 ORDER BY WWsort")
        For i As Long = 1 To WWWList.Count_WWW
            Dim WWWi = New WWW()
            WWWi = WWWList.Get_WWW(i)
            Dim PID = New PROJEKT()
            PID = PID.Read_PROJEKT(WWWi.WWprojektnr)
            If PID IsNot Nothing Then
                If PID.PJweb = True Then
                    ListView1.Items.Add(PID.PJprojektnr.ToString.PadRight(10) & "| " & PID.PJname)
                End If
            End If
        Next
        ' ==== check logdata
        If FileExists(gTempPath & "\www\Pelvetor_FTP.log") = False Then
            cmdLOG.Enabled = False
        Else
            ' When a log from an earlier run exists, the log button's tooltip shows when it was
            ' last written; otherwise the button stays disabled until an export has run.
            Dim Logdatei As FileInfo = New FileInfo(gTempPath & "\www\Pelvetor_FTP.log")
            Dim myTT As New ToolTip
            With myTT
                .AutoPopDelay = 10000
                .InitialDelay = 0
                .ReshowDelay = 0
                .ShowAlways = True

                ' Set up the ToolTip text for the Object.
                .SetToolTip(cmdLOG, "Logdatei der Verarbeitung: " & Chr(13) & Chr(10) & "vom " & Logdatei.LastWriteTime.ToShortDateString & " um " & Logdatei.LastWriteTime.ToShortTimeString)
            End With
        End If
    End Sub
    ''' <summary>
    ''' Decides from the ftp log whether the transfer failed and reports only failure; a clean log
    ''' gives no message. A line is fatal when it contains "Nicht verbunden", "nicht gefunden" or
    ''' "not found". A server reply line is also fatal when its first three characters lie between
    ''' "000" and "999", are not followed by a fourth digit, and compare greater than "400" as
    ''' strings.
    ''' </summary>
    Private Sub checkFTPlog()
        Dim sSTR, L As String
        Dim FATAL_FAIL As Boolean
        If FileExists(gTempPath & "\www\Pelvetor_FTP.log") = False Then
            MsgBox("Keine Log-Datei gefunden. Übertragung nicht erfolgt", MsgBoxStyle.Critical, "Internet-Schnittstelle")
            Exit Sub
        End If
        Dim FTPLog As StreamReader = Nothing
        Try
            FTPLog = New StreamReader(gTempPath & "\www\Pelvetor_FTP.log")
            Do
                sSTR = FTPLog.ReadLine
                If Not sSTR Is Nothing Then
                    If InStr(sSTR, "Nicht verbunden") <> 0 Then FATAL_FAIL = True
                    If InStr(sSTR, "nicht gefunden") <> 0 Or InStr(sSTR, "not found") <> 0 Then FATAL_FAIL = True
                    If Len(sSTR) > 2 Then
                        L = sSTR.Substring(0, 3)
                        Dim LL As String = Mid(sSTR, 4, 1)
                        ' "550 No such file" has the code "550" followed by a space, so it is
                        ' fatal, while "226 Transfer complete" is below "400". A line of exactly
                        ' three characters gives an empty fourth character, which counts as not a
                        ' digit. The comparison is on strings, so "400" itself is not fatal.
                        If L >= "000" And L <= "999" Then        ' ist numerisch
                            If LL < "0" Or LL > "9" Then
                                ' es folgt kein weiteres Zeichen
                                If L > "400" Then
                                    ' fatal_fail
                                    FATAL_FAIL = True
                                End If
                            End If
                        End If
                    End If
                End If
            Loop Until sSTR Is Nothing
            FTPLog.Close()
            If FATAL_FAIL = True Then
                MsgBox("Fehler bei der Übertragung zum Webserver." & Chr(13) & Chr(10) & "Log-Datei enthält weitere Informationen.", MsgBoxStyle.Critical, "Internet-Schnittstelle")
                Exit Sub
            End If
        Catch argEx As Exception
            MsgBox("Fehler beim Verarbeiten der Log-Datei" & Chr(13) & Chr(10) & argEx.ToString, MsgBoxStyle.Critical, "Internet-Schnittstelle")
        Finally
            ' Closes the reader also when reading throws and the catch has shown its message.
            If FTPLog IsNot Nothing Then FTPLog.Close()
        End Try

    End Sub
#End Region
End Class
