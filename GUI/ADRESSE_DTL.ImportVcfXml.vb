' Fills the address entry form of this control from a dropped vCard or OpenImmo feedback XML file,
' and keeps the attachments tab caption in step with its attachment count. A drop is accepted only
' while the control's Tag is "NEU". The drop handler takes the first dropped file, or writes an
' Outlook attachment to a temp folder, and sends it to the VCF or XML reader by file extension.
' The XML reader can also link a duplicate address, assign groups from regions and prepare a
' TOP_STATUS record in rTST2insert for the matched project or unit. Salutation and title texts
' become code indices through get_Code and the shared gDTcodepos table.
Imports GBO
Imports VELLENIA
Imports System.IO
Imports System.Xml

Partial Public Class ADRESSE_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Takes the attachment count from the event arguments and rebuilds the tab caption. The
    ''' caption keeps whichever base text the tab already starts with, so a count of 3 gives
    ''' "Vertrag / Anlagen (3)" or "Anlagen (3)", and a count of 0 drops the bracket.
    ''' </summary>
    Sub Anlagen_Update(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dokument_Anhänge.Dokument_Anhänge_Click
        Dim nArgs As Dokument_Anhänge_Args = e
        Dim n As Long = nArgs.MIVILOR_Count_Get
        If TabControl.Tabs("Anlagen").Text.StartsWith("Vertrag / Anlagen") = True Then
            If n > 0 Then TabControl.Tabs("Anlagen").Text = "Vertrag / Anlagen" & " (" & n & ")"
            If n = 0 Then TabControl.Tabs("Anlagen").Text = "Vertrag / Anlagen"
        Else
            If n > 0 Then TabControl.Tabs("Anlagen").Text = "Anlagen" & " (" & n & ")"
            If n = 0 Then TabControl.Tabs("Anlagen").Text = "Anlagen"
        End If
    End Sub

    ''' <summary>
    ''' The Copy effect is offered only when the control is in new-entry mode (Tag "NEU"). Every
    ''' other state shows None, so a drop cannot overwrite an existing address.
    ''' </summary>
    Private Sub ADRESSE_DTL_DragEnter(sender As Object, e As DragEventArgs) Handles Me.DragEnter
        If Me.Tag = "NEU" Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Handles two drop formats: ordinary files from the file system, and a FileGroupDescriptor
    ''' with FileContents as dragged from Outlook. Any exception in either path ends in the same
    ''' VCF-format message box.
    ''' </summary>
    Private Sub ADRESSE_DTL_DragDrop(sender As Object, e As DragEventArgs) Handles Me.DragDrop
        Dim naFiles() As String = Nothing, nFile As String, nCount As Long
        Try
            If e.Data.GetDataPresent(DataFormats.FileDrop, False) = True Then
                naFiles = CType(e.Data.GetData(DataFormats.FileDrop), String())
                ' Only the first dropped path is kept. Later files are counted but ignored.
                For Each xFile As String In naFiles
                    nCount = nCount + 1
                    If nCount = 1 Then nFile = xFile
                Next
                If Len(nFile) > 0 Then
                    ' The extension test ignores case, so "Kontakt.VCF" goes to the vCard reader.
                    ' Every other extension is treated as XML.
                    If nFile.ToLower.EndsWith(".vcf") = True Then
                        ADRESSE_aus_VCF(nFile)
                    Else
                        ADRESSE_aus_XML(nFile)
                    End If
                End If

            ElseIf e.Data.GetDataPresent("FileGroupDescriptor") = True Then 'Check if format is present.
                'Drop von Outlook
                Dim s As Stream = CType(e.Data.GetData("FileGroupDescriptor"), Stream) 'Get file name.
                Dim nbytes(511) As Byte
                s.Read(nbytes, 0, 512) 'Create stream.
                Dim sFilename As New System.Text.StringBuilder("")
                ' The file name is read one byte per character, starting at byte 76 of the
                ' descriptor and stopping at the first zero byte.
                Dim i As Integer = 76
                Do While nbytes(i) <> 0 'Get filename from stream.
                    sFilename.Append(Convert.ToChar(nbytes(i)))
                    i = i + 1
                Loop
                s.Close() 'Clean up.
                ' Path.GetFileName keeps only the last path segment of the descriptor name, so the
                ' file always lands directly in the temp folder below the user application path.
                ' An existing file of that name is replaced (FileMode.Create).
                Dim sFilePath As String = VELLENIA.syKonstanten.gUserApplPath & "\temp\" & Path.GetFileName(sFilename.ToString) 'Set path for file extraction.

                'Return the data from attachment.
                Dim ms As MemoryStream = CType(e.Data.GetData("FileContents", True), MemoryStream)
                ' The buffer is sized to the whole attachment stream, and Position is reset to 0
                ' first so the read starts at the beginning.
                Dim ContentBytes(CInt(ms.Length - 1)) As Byte
                ms.Position = 0
                ms.Read(ContentBytes, 0, CInt(ms.Length))

                'Set up file stream.
                Dim fs As New FileStream(sFilePath, FileMode.Create)
                fs.Write(ContentBytes, 0, ContentBytes.Length)
                fs.Close() 'Clean up.

                'Check if attachment path was created.
                Dim finf As New FileInfo(sFilePath)
                ' The imported file is kept in the temp folder after import. It is not deleted
                ' here.
                If finf.Exists Then
                    If sFilePath.ToLower.EndsWith(".vcf") = True Then
                        ADRESSE_aus_VCF(sFilePath)
                    Else
                        ADRESSE_aus_XML(sFilePath)
                    End If
                Else
                    MsgBox("Fehler beim Erstellen der temp. Datei", MsgBoxStyle.OkOnly, "DragDrop")
                End If
            End If
        Catch err As Exception 'Show any errors in the import.
            MsgBox("Datei besitzt kein gültiges VCF-Format", MsgBoxStyle.OkOnly, "DragDrop")
        End Try
    End Sub

    ''' <summary>
    ''' Reads a vCard line by line and copies recognised properties into the form's text boxes. A
    ''' later matching line overwrites an earlier one. With On Error Resume Next, a failing
    ''' statement, such as an index past the end of a short field list, is skipped and reading
    ''' continues.
    ''' </summary>
    Private Sub ADRESSE_aus_VCF(ByVal nFile As String)
        On Error Resume Next
        Dim fs As New FileStream(nFile, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
        Dim sr As New StreamReader(fs)
        Dim nStr As String
        Dim nArr() As String
        sr.BaseStream.Seek(0, SeekOrigin.Begin)

        ' Only the first line is checked. If it does not start with "BEGIN:VCARD", nothing is
        ' filled and the streams are closed at the label below.
        If sr.Peek() > -1 Then
            nStr = sr.ReadLine
            If nStr.StartsWith("BEGIN:VCARD") = False Then
                MsgBox("Datei ist keine VCF-Datei.", MsgBoxStyle.Information, "VCF-Import")
                GoTo BeendeOhneEintrag
            End If
        End If

        Do While sr.Peek() > -1
            nStr = sr.ReadLine
            ' A trailing "=" marks a quoted-printable soft line break. The "=" is removed and the
            ' next physical line is appended until a line no longer ends with "=", so the value is
            ' decoded as one piece.
            Do While nStr.EndsWith("=") And sr.Peek() > -1
                nStr = nStr.Substring(0, nStr.Length - 1) & sr.ReadLine
            Loop

            nStr = Me.DecodeQP(nStr)
            nStr = nStr.Replace(";ENCODING=QUOTED-PRINTABLE", "")

            ' Fields follow vCard N order, separated by semicolons. "N:Muster;Max;Karl;Herr;Dr."
            ' gives surname "Muster", first names "Max Karl", the ANREDE code for "Herr" and the
            ' TITEL code for "Dr.".
            If nStr.StartsWith("N:") Or nStr.StartsWith("N;") Then
                nStr = nStr.Substring(nStr.IndexOf(":") + 1)
                nArr = nStr.Split(";")
                txtADznf1.Text = nArr(0)
                txtADvnf2.Text = nArr(1)
                If nArr.Length > 2 Then txtADvnf2.Text = txtADvnf2.Text & " " & nArr(2)

                If nArr.Length > 3 Then txtADanrede.Text = get_Code("ANREDE", nArr(3))
                If nArr.Length > 4 Then txtADtitel.Text = get_Code("TITEL", nArr(4))
            End If

            ' ADR components are split on semicolons. Index 2 is the street, 3 the locality, 5 the
            ' postal code and 6 the country. Only the HOME address is read.
            If nStr.StartsWith("ADR;HOME") Then
                nStr = nStr.Substring(nStr.IndexOf(":") + 1)
                nArr = nStr.Split(";")
                txtADstrasse.Text = nArr(2)
                txtADort.Text = nArr(3)
                txtADplz.Text = nArr(5)

                Dim nLand As String = nArr(6)
                If Len(nLand) > 0 Then nLand = nLand.ToUpper
                ' "DEUTSCHLAND" becomes "DE" only when the postal code is longer than four
                ' characters. With a four-digit code it keeps the long name and then falls to the
                ' default below.
                If nLand = "DEUTSCHLAND" And Len(txtADplz.Text) > 4 Then nLand = "DE"
                If nLand = "GERMANY" Then nLand = "DE"
                If nLand = "SCHWEIZ" Then nLand = "CH"
                If nLand = "USA" Then nLand = "US"

                If nLand = "UNGARN" Then nLand = "HU"
                If nLand = "SPANIEN" Then nLand = "ES"
                If nLand = "BELGIEN" Then nLand = "BE"
                If nLand = "GREAT BRITAIN" Then nLand = "GB"

                If nLand = "ENGLAND" Then nLand = "GB"
                If nLand = "FRANCE" Then nLand = "FR"
                If nLand = "NIEDERLANDE" Then nLand = "NL"
                If nLand = "NORWEGEN" Then nLand = "NO"

                ' Austria is mapped to the configured default value Programmoptionen.PARSY8.x4
                ' rather than to a fixed code.
                If nLand = "ÖSTERREICH" Then nLand = Programmoptionen.PARSY8.x4
                If nLand = "ITALIEN" Then nLand = "IT"
                If nLand = "BELGIEN" Then nLand = "BE"
                If nLand = "SCHWEDEN" Then nLand = "SE"

                If nLand = "LICHTENSTEIN" Then nLand = "FL"
                If nLand = "LIECHTENSTEIN" Then nLand = "FL"
                If nLand = "LUXEMBURG" Then nLand = "LU"

                ' An unmapped name longer than three characters, for example "FRANKREICH" (10
                ' characters), and an empty country both become the configured default. Values of
                ' up to three characters are kept as given.
                If Len(nLand) > 3 Then nLand = Programmoptionen.PARSY8.x4
                If nLand = "" Then nLand = Programmoptionen.PARSY8.x4
                txtADland.Text = nLand

            End If

            ' Each Substring offset equals the length of the matched prefix: 15 for
            ' "TEL;WORK;VOICE:", 13 for the FAX prefixes, 20 for "EMAIL;PREF;INTERNET:" and 5 for
            ' "NOTE:". Only these exact spellings are recognised.
            If nStr.StartsWith("TEL;WORK;VOICE:") Then
                txtADtelf.Text = nStr.Substring(15)
            End If
            If nStr.StartsWith("TEL;WORK;FAX:") Then
                txtADfaxf.Text = nStr.Substring(13)
            End If
            If nStr.StartsWith("TEL;HOME;VOICE:") Then
                txtADtelp.Text = nStr.Substring(15)
            End If
            If nStr.StartsWith("TEL;HOME;FAX:") Then
                txtADfaxp.Text = nStr.Substring(13)
            End If
            If nStr.StartsWith("TEL;CELL;VOICE:") Then
                txtADmobil1.Text = nStr.Substring(15)
            End If
            If nStr.StartsWith("EMAIL;PREF;INTERNET:") Then
                txtADemail.Text = nStr.Substring(20)
            End If
            If nStr.StartsWith("NOTE:") Then
                txtADbemerkung.Text = nStr.Substring(5)
            End If

        Loop

' Jump target for a file that is not a vCard. Both paths close the reader and then the file
' stream.
BeendeOhneEintrag:
        sr.Close()
        fs.Close()
    End Sub

    ''' <summary>
    ''' nFile may be a path or the XML text itself. A leading "&lt;" selects LoadXml. nDatum and
    ''' nProjektnr are used only for the status record: nProjektnr when no project number can be
    ''' derived, nDatum as its creation date.
    ''' </summary>
    Sub ADRESSE_aus_XML(ByVal nFile As String, Optional nDatum As Date = Nothing, Optional nProjektnr As Long = Nothing)
        Dim nXML As New System.Xml.XmlDocument
        ' With no resolver, external entities and DTDs in the file are not fetched while loading.
        nXML.XmlResolver = Nothing
        Dim oobj_id As String = "", portal_obj_id As String = ""
        Dim anrede As String, vorname As String, nachname As String, strasse As String, plz As String, land As String, ort As String, email As String, tel As String, mobil As String, anfrage As String, herkunft As String
        Dim regionen As String = ""

        Try
            If nFile.StartsWith("<") Then
                nXML.LoadXml(nFile)
            Else
                nXML.Load(nFile)
            End If
            Dim nObj As System.Xml.XmlElement
            Dim nInt As System.Xml.XmlElement

            Try
                'openimmo_feedback
                'obj_zaehler
                'objekt_einarbeitung
                '	objekt_stamm
                '   objekt_zustand
                'objekt_daten
                'zustand_daten
                '	objektart
                '	geo
                'preise
                'flaechen
                'ausstattung
                'zustand_angaben
                'sonstige_angaben
                'ausstattung
                'verwaltung_techn
                'verwaltung_adress
                'kontaktperson
                'freitexte
                'anhang
                'interessent
                'interessent_fragen
                'interessent_bemerkung

                nObj = nXML.Item("openimmo_feedback").Item("objekt")

                ' The element name "objekt" is tried first, then "object". A missing
                ' openimmo_feedback root throws inside this Try, which leaves nObj as Nothing and
                ' skips the interessent block.
                If nObj Is Nothing Then nObj = nXML.Item("openimmo_feedback").Item("object")

            Catch
            End Try

            If Not nObj Is Nothing Then
                nInt = nObj.Item("interessent")
            End If

            If Not nInt Is Nothing Then
                With nInt
                    ' Each value is read on its own. A missing element makes Item return Nothing,
                    ' InnerText throws, and the catch leaves that variable unset, so one absent
                    ' field does not stop the others.
                    Try : oobj_id = nObj.Item("oobj_id").InnerText : Catch : End Try
                    Try : portal_obj_id = nObj.Item("portal_obj_id").InnerText : Catch : End Try

                    Try : anrede = nInt.Item("anrede").InnerText : Catch : End Try
                    Try : vorname = nInt.Item("vorname").InnerText : Catch : End Try
                    Try : nachname = nInt.Item("nachname").InnerText : Catch : End Try
                    Try : strasse = nInt.Item("strasse").InnerText : Catch : End Try
                    Try : plz = nInt.Item("plz").InnerText : Catch : End Try
                    Try : land = nInt.Item("land").InnerText : Catch : End Try
                    Try : ort = nInt.Item("ort").InnerText : Catch : End Try
                    Try : email = nInt.Item("email").InnerText : Catch : End Try
                    Try : tel = nInt.Item("tel").InnerText : Catch : End Try
                    Try : mobil = nInt.Item("mobil").InnerText : Catch : End Try
                    ' Escaped "\r" and "\n" written as literal text in the request are turned into
                    ' real carriage returns and line feeds.
                    Try : anfrage = nInt.Item("anfrage").InnerText : anfrage = anfrage.Replace("\r", vbCr).Replace("\n", vbLf) : Catch : End Try
                    Try : herkunft = nInt.Item("herkunft").InnerText : Catch : End Try
                    Try : regionen = nInt.Item("regionen").InnerText : Catch : End Try

                End With
            End If

            ' Form fields, the duplicate check and group assignment happen only in new-entry mode.
            ' The project and unit matching below runs in every mode.
            If Me.Tag = "NEU" Then
                If Len(anrede) > 0 Then txtADanrede.Text = get_Code("ANREDE", anrede)

                txtADvnf2.Text = vorname
                txtADznf1.Text = nachname
                txtADstrasse.Text = strasse
                txtADplz.Text = plz
                ' Two-letter "AT" and "DE" are translated to the one-letter forms "A" and "D". Any
                ' other country value is copied unchanged, and an empty value leaves the field as
                ' it was.
                If Not land = "" Then txtADland.Text = IIf(land = "AT", "A", IIf(land = "DE", "D", land))

                txtADort.Text = ort
                txtADtelp.Text = tel
                txtADmobil1.Text = mobil
                txtADemail.Text = email

                'Herkunft / Quelle eintragen
                txtADquelle.Value = "002"
                ' Uses the source from the file when present. Otherwise it falls back to the
                ' configured default Programmoptionen.PARKMP.x4.
                If herkunft <> "" Then
                    txtADquelle.Value = herkunft
                Else
                    txtADquelle.Value = Programmoptionen.PARKMP.x4
                End If
                ' A source value of "001" also ticks the DSGVO checkbox.
                If txtADquelle.Value = "001" Then chkADdsgvo.Checked = True

                'Adresse checken, ob bereits vorhanden
                If email <> "" Then
                    Dim nAdr As New GBO.ADRESSE
                    nAdr = nAdr.Read_ADRESSE_mail(email)
                    If Not nAdr Is Nothing Then
                        rc = MsgBox("Die Mailadresse " & email & " ist bereits dem " & vbCrLf & _
                                        "Kontakt " & nAdr.ADsube & " zugeordnet." & vbCrLf & _
                                        "Trotzem fortfahren und neuen Kontakt erstellen?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Kontakt importieren")
                        ' Cancel stops the import and hands the existing contact back through
                        ' newADNR, newSUBE and gCmdRC = "ok", then disposes the parent window. OK
                        ' continues and creates the new contact.
                        Select Case rc
                            Case CStr(vbCancel)
                                newADNR = nAdr.ADadnr
                                newSUBE = nAdr.ADsube
                                Dim nArrSu() As String = newSUBE.Split(" ")
                                ' The search term is cut to its first two words, so "Muster Max
                                ' Berlin" becomes "Muster Max". One- and two-word values stay
                                ' unchanged.
                                If nArrSu.Length > 2 Then newSUBE = nArrSu(0) & " " & nArrSu(1)
                                gCmdRC = "ok"
                                Try : Me.Parent.Dispose() : Catch : End Try
                                Exit Sub
                            Case CStr(vbOK)
                        End Select
                    End If
                End If

                'Gruppenzuweisung anhand der "Regionen"-Angabe einpflegen
                If regionen <> "" Then
                    ' Regions are comma-separated and trimmed. Each name that Read_GRUPPE_auto
                    ' resolves adds a group membership for the current address number with
                    ' delivery flag "P". Unknown names are skipped silently.
                    Dim nRegionen() As String = regionen.Split(",")
                    For n As Long = 0 To nRegionen.Length - 1
                        Dim nGRP As New GBO.GRUPPE
                        nGRP = nGRP.Read_GRUPPE_auto(Trim(nRegionen(n)))
                        If Not nGRP Is Nothing Then
                            Dim nNew = New GBO.GRUPPE_MBR With {.GRMadnr = txtADadnr.Value, .GRMgruppe = nGRP.GRPgruppe, .GRMhgruppe = nGRP.GRPhgruppe, .GRMzusendekez = "P"}
                            nNew.Insert_GRUPPE_MBR_quiet(nNew)
                        End If
                    Next
                End If
            End If


            'Einheit aufgrund "oobj_id" ermitteln
            Dim nProNR As String = "0", nEhnr As String = ""
            Try

                Dim nWWW As New GBO.WWW
                ' If oobj_id is empty, nWWW stays the newly created instance and its project and
                ' unit numbers are taken as they are.
                If oobj_id <> "" Then nWWW = nWWW.Read_WWW(oobj_id)

                If Not nWWW Is Nothing Then
                    nProNR = nWWW.WWprojektnr
                    nEhnr = nWWW.WWeinheitennr
                End If

                ' When no WWW record gives a project, oobj_id is split at the first dash: "123-4A"
                ' gives project "123" and unit "4A". Without a dash, IndexOf returns -1, both
                ' parts equal the whole id, and the unit is cleared.
                If nProNR = "0" Then
                    nProNR = oobj_id.Split("-")(0)
                    nEhnr = oobj_id.Substring(oobj_id.IndexOf("-") + 1)
                    If nProNR = nEhnr Then nEhnr = ""
                End If
                ' As a last resort the nProjektnr argument is used.
                If nProNR = "0" Or nProNR = "" Or nProNR = Nothing Then nProNR = nProjektnr

                'Ermitteln, ob das Projekt existiert
                Dim nPRO As New GBO.PROJEKT
                nPRO = nPRO.Read_PROJEKT(nProNR)

                ' A found project sets the country field, overriding the value taken from the
                ' file. An unknown project ends the method, and the user is told only when an
                ' object id was given and no regions were assigned.
                If Not nPRO Is Nothing Then
                    'Land übernehmen
                    txtADland.Text = nPRO.PJland
                Else
                    If oobj_id <> "" And regionen = "" Then
                        MsgBox("Anfrage konnte keiner Einheit zugeordnet werden:" & vbCrLf & vbCrLf & anfrage, MsgBoxStyle.Information, "Anfrage verarbeiten")
                    End If
                    Exit Sub
                End If

                Dim nTop As New GBO.TOPS
                nTop = nTop.Read_TOPS(nProNR, nEhnr, "")
                ' A matching unit yields a status record built from the unit's own project and
                ' unit numbers. The request text becomes the remark.
                If Not nTop Is Nothing Then
                    rTST2insert = New TOP_STATUS
                    With rTST2insert
                        .TSTprojektnr = nTop.TOPprojektnr
                        .TSTeinheitennr = nTop.TOPeinheitennr
                        .TSTadnr = txtADadnr.Value
                        .TSTvkstatus = "1"
                        .TSTvkstatusEH = "0"            'ISO-Status
                        .TSTbindung = "0"
                        .TSTbonitaet = "0"
                        .TSTbemerkung = anfrage
                        .TSTerstdat = nDatum
                        ' An omitted nDatum is the Date default, year 1, which is earlier than
                        ' 1901, so the creation date becomes today.
                        If .TSTerstdat < #1/1/1901# Then .TSTerstdat = Now.Date
                    End With
                Else

                    ' No unit in the file but a valid project gives a project-level status record
                    ' with an empty unit number. A unit number that does not exist only produces
                    ' the message.
                    If nEhnr = "" Then
                        rTST2insert = New TOP_STATUS
                        With rTST2insert
                            .TSTprojektnr = nProNR
                            .TSTeinheitennr = nEhnr
                            .TSTadnr = txtADadnr.Value
                            .TSTvkstatus = "1"
                            .TSTvkstatusEH = "0"            'ISO-Status
                            .TSTbindung = "0"
                            .TSTbonitaet = "0"
                            .TSTbemerkung = anfrage
                            .TSTerstdat = nDatum
                            If .TSTerstdat < #1/1/1901# Then .TSTerstdat = Now.Date
                        End With
                    Else
                        If oobj_id <> "" Then MsgBox("Anfrage konnte keiner Einheit zugeordnet werden:" & vbCrLf & vbCrLf & anfrage, MsgBoxStyle.Information, "Anfrage verarbeiten")
                    End If
                End If

            Catch ex As Exception
                ' Any failure during matching shows the same unassigned-request message under the
                ' same condition as above, and no record is set in this case.
                If oobj_id <> "" And regionen = "" Then
                    MsgBox("Anfrage konnte keiner Einheit zugeordnet werden:" & vbCrLf & vbCrLf & anfrage, MsgBoxStyle.Information, "Anfrage verarbeiten")
                End If
            End Try
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der XML-Datei", MsgBoxStyle.Information, "XML-Import")
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the CodeIndex for a code group and display text in gDTcodepos. Returns "0" when no
    ''' row matches, the last matching row's index when several match, and "" after showing the
    ''' error on an exception.
    ''' </summary>
    Private Function get_Code(nCode As String, nText As String) As String
        Try
            Dim nCodeX As String = "0"
            ' Single quotes in the text are doubled for the Select filter syntax, so "O'Neil" is
            ' searched as 'O''Neil'. The code group name is inserted unescaped.
            Dim nFcode() As Data.DataRow = gDTcodepos.Select("CodeName = '" & nCode & "' and CodeText = '" & Replace(nText, "'", "''") & "'")
            For Each zRow1 As DataRow In nFcode
                nCodeX = zRow1.Item("CodeIndex")
            Next
            Return nCodeX
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in get_Code")
            Return ""
        End Try
    End Function

End Class
