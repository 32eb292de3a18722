' Turns files dropped on a form into Geschäftsfall records. The constructor reads the drag data,
' which is either file-system paths or Outlook attachments (FileGroupDescriptor plus
' FileContents). Outlook attachments are first written to files under the user's temp folder. The
' constructor then picks one of two modes: each .msg becomes its own record, or all files form a
' single record. New_Record builds each record in this order: the GFALL row, its GFALL_VTL
' distribution rows, the archive copies with their MIVILOR rows, and DOK_GF links for extra files.
' On any failure it ends in Error_rutine, which deletes the new record.
#Region "Imports"
Imports System.IO
Imports GBO
#End Region

Public Class GFALL_DragDrop

#Region "private Declarations "
    ''' <summary>
    ''' Context ids given to the constructor, stored before any New_Record call and read there for
    ''' every record created from this drop; a value of 0 means the link is not set.
    ''' </summary>
    Private lGFVadnr As Long
    Private lGFprojektnr As Long
    Private lGFmangelid As Long
    Private lGFmvertragsnr As Long
#End Region

#Region "Public Sub"

    Public Sub New(ByVal e As System.Windows.Forms.DragEventArgs, ByVal nAdnr As Long, ByVal nProjektnr As Long, ByVal nMangelid As Long, ByVal nMietvertrag As Long)

        lGFVadnr = nAdnr
        lGFprojektnr = nProjektnr
        lGFmangelid = nMangelid
        lGFmvertragsnr = nMietvertrag

        Dim Files() As String = Nothing
        ' Single-element array reused for every New_Record call in multi mode; only its element is
        ' replaced between calls.
        Dim sa(0) As String
        Dim s11 As String

        Try
            If e.Data.GetDataPresent(DataFormats.FileDrop, False) Then

                Files = CType(e.Data.GetData(DataFormats.FileDrop), String())

                ' The mode depends on the first file only. Dropping a.msg, b.pdf gives two
                ' records, one per file. Dropping b.pdf, a.msg gives one record with b.pdf as its
                ' main document and a.msg attached.
                If Files(0).ToLower.EndsWith(".msg") Then
                    s11 = "multi"
                    ' The prompt appears only for more than one file; Cancel leaves before any
                    ' record exists and without setting gCmdRC.
                    If Files.Length > 1 Then
                        If MsgBox("Hinweis: Es werden " & Files.Length & " Geschäftsfälle erstellt.", MsgBoxStyle.OkCancel, "Geschäftsfall erstellen") = MsgBoxResult.Cancel Then
                            Exit Sub
                        End If
                    End If
                Else
                    s11 = "single"
                    If Files.Length > 1 Then
                        If MsgBox("Hinweis: Es wird 1 Geschäftsfall aus " & Files.Length & " Dateien erstellt.", MsgBoxStyle.OkCancel, "Geschäftsfall erstellen") = MsgBoxResult.Cancel Then
                            Exit Sub
                        End If
                    End If
                End If

                If s11 = "single" Then
                    Call New_Record(Files)
                Else

                    For i = 0 To Files.Length - 1
                        sa(0) = Files(i)
                        Call New_Record(sa)
                    Next
                End If

            ElseIf e.Data.GetDataPresent("FileGroupDescriptor") AndAlso e.Data.GetDataPresent("FileContents") Then

                ' Outlook branch: the descriptor gives the attachment names, and FileContents
                ' gives one MemoryStream per name at the same index.
                Dim outlookData As New OutlookDataObject(e.Data)

                ' The gOffice2019 setting selects between the ANSI descriptor and its
                ' wide-character "FileGroupDescriptorW" variant.
                If VELLENIA.syKonstanten.gOffice2019 = False Then
                    Files = CType(outlookData.GetData("FileGroupDescriptor"), String())
                Else
                    Files = CType(outlookData.GetData("FileGroupDescriptorW"), String())
                End If

                ' An empty name list ends the drop without any record and without setting gCmdRC.
                If Files.Length = 0 Then
                    Exit Sub
                End If

                ' In single mode each slot receives the temp path of attachment i; a slot stays
                ' Nothing if its temp file was not found after writing.
                Dim faFiles(Files.Length - 1) As String
                Dim array As MemoryStream() = CType(outlookData.GetData("FileContents"), MemoryStream())

                If Files(0).ToLower.EndsWith(".msg") Then
                    s11 = "multi"

                    If Files.Length > 1 Then
                        If MsgBox("Hinweis: Es werden " & Files.Length & " Geschäftsfälle erstellt.", MsgBoxStyle.OkCancel, "Geschäftsfall erstellen") = MsgBoxResult.Cancel Then
                            Exit Sub
                        End If
                    End If
                Else
                    s11 = "single"

                    If Files.Length > 1 Then
                        If MsgBox("Hinweis: Es wird 1 Geschäftsfall aus " & Files.Length & " Dateien erstellt.", MsgBoxStyle.OkCancel, "Geschäftsfall erstellen") = MsgBoxResult.Cancel Then
                            Exit Sub
                        End If
                    End If
                End If

                For i = 0 To Files.Length - 1

                    ' The first attachment goes directly into temp, and each later one into its
                    ' own numbered subfolder. Two attachments both named scan.pdf therefore become
                    ' temp\scan.pdf and temp\1\scan.pdf, and the second does not overwrite the
                    ' first.
                    Dim sTmpName As String = Path.GetFileName(Files(i))
                    If i > 0 Then
                        Directory.CreateDirectory(VELLENIA.syKonstanten.gUserApplPath & "\temp\" & i)
                        sTmpName = i & "\" & sTmpName
                    End If

                    ' File.Create replaces any file already at that path, so a leftover file from
                    ' an earlier drop is overwritten with the new contents.
                    Using fs As FileStream = File.Create(VELLENIA.syKonstanten.gUserApplPath & "\temp\" & sTmpName)
                        array(i).WriteTo(fs)
                        fs.Close()
                    End Using

                    Dim finfo As New IO.FileInfo(VELLENIA.syKonstanten.gUserApplPath & "\temp\" & sTmpName)

                    ' In multi mode each record is created inside this loop as soon as its file
                    ' exists. In single mode the paths are collected and handed over together
                    ' after the loop.
                    If finfo.Exists Then
                        If s11 = "multi" Then
                            sa(0) = finfo.FullName
                            Call New_Record(sa)
                        Else
                            faFiles(i) = finfo.FullName
                        End If
                    Else
                        MsgBox("Fehler beim Erstellen der temp. Datei" & vbNewLine & VELLENIA.syKonstanten.gUserApplPath & "\temp\" & sTmpName, MsgBoxStyle.OkOnly, "DragDrop")
                    End If
                Next

                If s11 = "single" Then
                    Call New_Record(faFiles)
                End If

            End If

            ' Reached only after a full pass: a cancelled prompt, an empty Outlook list or an
            ' exception leaves gCmdRC unchanged.
            VELLENIA.syKonstanten.gCmdRC = "ok"

        Catch ex As Exception
            MsgBox("Fehler beim Erstellen des Geschäftsfalls: " & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.OkOnly, "DragDrop")
        End Try

    End Sub


    ''' <summary>
    ''' Creates one record from nFiles. Element 0 is the main document and supplies the title, date
    ''' and archive entry; elements 1 and up are archived as linked documents.
    ''' </summary>
    Private Sub New_Record(ByVal nFiles() As String)

        Dim sfrom As String


        Dim GFALL As New GFALL
        Dim GFALL_VTL As New GFALL_VTL
        Dim ADRESSE As New ADRESSE
        Dim Mivilor As New MIVILOR
        Dim lgfnummer As Long
        Dim lstoreid As Long
        Dim stmpFileName As String
        Dim msg As New OutlookMSGreader
        Dim blnSendMailadr As Boolean
        Dim blnMessage As Boolean

        Try

            ' Only a main file ending in .msg is parsed. Otherwise msg stays the instance created
            ' at its declaration, and its Verteiler is still read further down.
            If nFiles(0).ToLower.EndsWith(".msg") Then
                msg = New OutlookMSGreader(nFiles(0))
                If Not msg.IOflag = "Empty" Then
                    blnMessage = True
                End If
            End If

            'Geschaftsfallnummer holen
            GFALL.GFgfnummer = A_BO.GetNewRecordID("GF")
            ' The store id is taken before anything is written and is used later for the main
            ' file's archive row.
            lstoreid = A_BO.GetNewRecordID("ST")

            Dim finfo As New FileInfo(nFiles(0))
            GFALL.GFprojektnr = lGFprojektnr
            GFALL.GFmvertragsnr = lGFmvertragsnr
            GFALL.GFmangelid = lGFmangelid
            ' Defaults for a plain document; the message block below replaces them for mails.
            GFALL.GFgfvorlagenr = -5
            GFALL.GFvbez = "Dokument"
            GFALL.GFsortierung = "0"
            GFALL.GFkategorie = "0"
            GFALL.GFklasse = "0"
            ' The title is the file name without its extension. For example, "Angebot.v2.pdf" has
            ' length 14 and extension length 4, giving "Angebot.v2". The title is then cut to 100
            ' characters.
            GFALL.GFbezeichnung = finfo.Name.Substring(0, Len(finfo.Name) - Len(finfo.Extension))
            If Len(GFALL.GFbezeichnung) > 100 Then GFALL.GFbezeichnung = GFALL.GFbezeichnung.Substring(0, 100)
            GFALL.GFdatum = Today ' Das Tagesdatum aktuell setzen
            ' A file without an extension gets an empty file type.
            GFALL.GFfiletype = finfo.Extension.TrimStart("."c)
            GFALL.GFAart = "D"
            GFALL.GFAvorlage = nFiles(0)
            GFALL.GFAjournal = -1
            GFALL.GFAstoreid = lstoreid

            ' IOflag "I" gives -2 and "eMail", and "O" gives -3 and "eMail Out". Any other
            ' non-Empty flag keeps -5 and "Dokument", but still takes the mail date, type "E" and
            ' the body as the remark.
            If blnMessage Then
                If msg.IOflag = "I" Then
                    GFALL.GFgfvorlagenr = -2
                    GFALL.GFvbez = "eMail"
                End If
                If msg.IOflag = "O" Then
                    GFALL.GFgfvorlagenr = -3
                    GFALL.GFvbez = "eMail Out"
                End If
                GFALL.GFdatum = msg.Datum
                GFALL.GFAart = "E"
                GFALL.GFbemerkung = msg.TextBody
            End If

            ' The record is inserted first because every later row refers to GFgfnummer.
            GFALL.Insert_GFALL(GFALL)

            Dim lAdnr As Long
            Dim lcx As Long
            Dim lcy As Long
            Dim GFALL_VTL_1 As GFALL_VTL
            ' blnSendMailadr records that a distribution row was written, which decides further
            ' down whether the edit dialog opens.
            If Me.lGFVadnr > 0 Then ' dann Verteiler-Satz für UnterProjekt-Ansprechpartner

                blnSendMailadr = True

                GFALL_VTL.GFVgfnummer = GFALL.GFgfnummer
                ADRESSE = ADRESSE.Read_ADRESSE(Me.lGFVadnr, False)
                GFALL_VTL.GFVzuskennz = ADRESSE.ADzuskennz
                GFALL_VTL.GFVadnr = ADRESSE.ADadnr
                GFALL_VTL.GFVsort = ADRESSE.ADsube
                GFALL_VTL.Insert_GFALL_VTL(GFALL_VTL)

                ' The company copy row is written when ADfadnr > 0 and _ADadtype is not "F". With
                ' gKopieVtlFirma set, it is also written when ADadtype is not "F", ADzuskennz is
                ' not "P" and ADfadnr is nonzero. The row reuses the contact's sort value, is
                ' marked with GFVkopie = -1, and is inserted through the _nocheck variant.
                If VELLENIA.syKonstanten.gKopieVtlFirma = True Or
                   (ADRESSE.ADfadnr > 0 And ADRESSE._ADadtype <> "F") Then
                    ' Satz für Firma schreiben - aber nur wenn P/S zugewiesen ist
                    If (ADRESSE.ADadtype <> "F" And ADRESSE.ADzuskennz <> "P" And ADRESSE.ADfadnr <> 0) Or
                        (ADRESSE.ADfadnr > 0 And ADRESSE._ADadtype <> "F") Then
                        GFALL_VTL_1 = New GFALL_VTL
                        GFALL_VTL_1.GFVgfnummer = GFALL.GFgfnummer
                        GFALL_VTL_1.GFVadnr = ADRESSE.ADfadnr
                        GFALL_VTL_1.GFVsort = GFALL_VTL.GFVsort
                        GFALL_VTL_1.GFVkopie = -1
                        GFALL_VTL_1.Insert_GFALL_VTL_nocheck(GFALL_VTL_1)
                    End If
                End If
            End If

            ' Each mail recipient is looked up as an address number. A result of 0 is skipped, and
            ' so is the context contact, so that contact is not listed twice; repeated recipients
            ' are not filtered here.
            If msg.Verteiler.Count > 0 Then
                For lcy = 0 To msg.Verteiler.Count - 1
                    lAdnr = ADRESSE.GetF_ADadnr(CStr(msg.Verteiler.Item(lcy)), "")

                    If lAdnr <> 0 And lAdnr <> Me.lGFVadnr Then
                        blnSendMailadr = True

                        GFALL_VTL = New GFALL_VTL
                        GFALL_VTL.GFVgfnummer = GFALL.GFgfnummer
                        ADRESSE = ADRESSE.Read_ADRESSE(lAdnr, False)
                        GFALL_VTL.GFVzuskennz = ADRESSE.ADzuskennz
                        GFALL_VTL.GFVadnr = ADRESSE.ADadnr
                        GFALL_VTL.GFVsort = ADRESSE.ADsube
                        GFALL_VTL.Insert_GFALL_VTL(GFALL_VTL)

                        If VELLENIA.syKonstanten.gKopieVtlFirma = True Or
                           (ADRESSE.ADfadnr > 0 And ADRESSE._ADadtype <> "F") Then
                            ' Satz für Firma schreiben - aber nur wenn P/S zugewiesen ist
                            If (ADRESSE.ADadtype <> "F" And ADRESSE.ADzuskennz <> "P" And ADRESSE.ADfadnr <> 0) Or
                               (ADRESSE.ADfadnr > 0 And ADRESSE._ADadtype <> "F") Then
                                GFALL_VTL_1 = New GFALL_VTL
                                GFALL_VTL_1.GFVgfnummer = GFALL.GFgfnummer
                                GFALL_VTL_1.GFVadnr = ADRESSE.ADfadnr
                                GFALL_VTL_1.GFVsort = GFALL_VTL.GFVsort
                                GFALL_VTL_1.GFVkopie = -1
                                GFALL_VTL_1.Insert_GFALL_VTL_nocheck(GFALL_VTL_1)
                            End If
                        End If
                    End If
                Next
            End If

            ' The contract parties MVKadnr and, if it is above 0, MVKadnr2 are added with zuskennz
            ' "P". The last GFALL_VTL instance is reused with its fields overwritten before each
            ' insert.
            If lGFmvertragsnr > 0 Then

                Dim aMVERTRAG As New MVERTRAG
                aMVERTRAG = aMVERTRAG.Read_MVERTRAG(Me.lGFmvertragsnr)

                If Not aMVERTRAG Is Nothing Then

                    blnSendMailadr = True

                    GFALL_VTL.GFVgfnummer = GFALL.GFgfnummer
                    GFALL_VTL.GFVzuskennz = "P"
                    GFALL_VTL.GFVadnr = aMVERTRAG.MVKadnr
                    GFALL_VTL.GFVsort = aMVERTRAG._ADsube
                    GFALL_VTL.Insert_GFALL_VTL(GFALL_VTL)

                    If aMVERTRAG.MVKadnr2 > 0 Then
                        GFALL_VTL.GFVgfnummer = GFALL.GFgfnummer
                        GFALL_VTL.GFVzuskennz = "P"
                        GFALL_VTL.GFVadnr = aMVERTRAG.MVKadnr2
                        GFALL_VTL.GFVsort = aMVERTRAG._ADsube2
                        GFALL_VTL.Insert_GFALL_VTL(GFALL_VTL)
                    End If
                End If
            End If

            ' Dokument im Archiv speichern
            Try
                ' The archive name comes from CreateFileName plus the original extension. A failed
                ' copy or a failed insert of the archive row deletes the whole record through
                ' Error_rutine.
                stmpFileName = VELLENIA.syFunktionen.CreateFileName(0, GFALL.GFgfnummer, lstoreid, "GF", GFALL.GFbezeichnung) & finfo.Extension
                sfrom = VELLENIA.syKonstanten.gFilePath & stmpFileName
                FileCopy(nFiles(0), sfrom)

                Mivilor.STstoreid = lstoreid
                Mivilor.SThnr = 1
                Mivilor.STtitel = GFALL.GFbezeichnung
                Mivilor.STdatum = Now
                Mivilor.STfileorig = nFiles(0)
                Mivilor.STfilename = stmpFileName
                ' finfo still describes nFiles(0), so this is the size of the main file.
                Mivilor.STfilesize = finfo.Length
                Mivilor.STfiletype = finfo.Extension.TrimStart("."c)
                If Mivilor.Insert_MIVILOR(Mivilor) = False Then
                    GoTo Error_rutine
                End If
            Catch exp As Exception
                MsgBox("Fehler beim Erstellen des Geschäftsfalls: " & vbNewLine & vbNewLine & exp.ToString, MsgBoxStyle.OkOnly, "DragDrop")
                GoTo Error_rutine
            End Try

            ' Each extra file gets its own store id, archive copy, MIVILOR row (recorded with size
            ' 0) and DOK_GF row linking it to the record. A false return from any insert rolls the
            ' record back.
            For lcx = 1 To nFiles.Length - 1

                finfo = New FileInfo(nFiles(lcx))

                Mivilor = New MIVILOR
                Mivilor.STstoreid = A_BO.GetNewRecordID("ST")
                Mivilor.STtitel = finfo.Name.Substring(0, Len(finfo.Name) - Len(finfo.Extension))
                If Len(Mivilor.STtitel) > 100 Then Mivilor.STtitel = Mivilor.STtitel.Substring(0, 100)
                Mivilor.STklasse = "0"
                Mivilor.STprev = 0
                Mivilor.STnext = 0
                Mivilor.STrevision = 0
                Mivilor.STdatum = Now
                Mivilor.STfilesize = 0
                Mivilor.STfilename = VELLENIA.syFunktionen.CreateFileName(0, GFALL.GFgfnummer, Mivilor.STstoreid, "GF", Mivilor.STtitel) & finfo.Extension
                Mivilor.STfiletype = finfo.Extension.TrimStart("."c)
                FileCopy(nFiles(lcx), VELLENIA.syKonstanten.gFilePath & Mivilor.STfilename)

                If Mivilor.Insert_MIVILOR(Mivilor) = False Then
                    GoTo Error_rutine
                End If

                Dim aDOK_GF As New DOK_GF
                aDOK_GF.DGFgfnummer = GFALL.GFgfnummer
                aDOK_GF.DGFstoreid = Mivilor.STstoreid
                If aDOK_GF.Insert_DOK_GF(aDOK_GF) = False Then
                    GoTo Error_rutine
                End If
            Next

            ' And binds tighter than Or, so the dialog opens when there is neither a context
            ' contact nor a mail recipient, or when no distribution row was written. For example,
            ' a contract-only drop with no contact and no recipients still opens the dialog.
            If Me.lGFVadnr = 0 And msg.Verteiler.Count = 0 Or blnSendMailadr = False Then
                'Bearbeiten-Maske anzeigen, falls nicht über diese Maske erstellt
                lgfnummer = GFALL.GFgfnummer
                ' The record is re-read so the modal dialog shows the stored state. If the dialog
                ' leaves gCmdRC as "exit", the new record is deleted.
                GFALL = GFALL.Read_GFALL(lgfnummer)
                Dim Args As New GFALL_Args(GFALL)

                Dim TMP_DTL As New FormWindow
                Dim GFALL_DTL As New GFALL_DTL
                GFALL_DTL.GFALL_DTL_show("", Args, True)
                TMP_DTL.Controls.Add(GFALL_DTL)
                TMP_DTL.Text = "   Neuanlage"
                TMP_DTL.ShowDialog()
                TMP_DTL.Dispose()

                If VELLENIA.syKonstanten.gCmdRC = "exit" Then
                    GoTo Error_rutine
                End If
            End If
            msg = Nothing

            GC.Collect()
            Exit Sub

        Catch ex As Exception
            MsgBox("Fehler beim Erstellen des Geschäftsfalls: " & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.OkOnly, "DragDrop")
            GoTo Error_rutine
        End Try

        Exit Sub

' Every failure path after the record's number is set ends here and deletes that record.
Error_rutine:
        Call A_BO.Geschäftsfall_löschen(GFALL.GFgfnummer, 0)

    End Sub
#End Region

End Class
