' Files an Outlook mail item into the Pelvetor database as a case record (GFALL) together with a
' stored .msg file, a storage record (MIVILOR), distribution rows (GFALL_VTL) and an EMLlog entry.
' Pelvetor_Send reads a pipe-separated chain from BillingInformation and a case number from
' Mileage. A valid chain is filed without a question, under the Mandant it names. Other mails may
' instead be offered to the user and filed through the GFALL_DTL_show dialog, which also writes a
' new chain back, depending on CHKoutgoingMail and CHKPelvetorContactsOnly. Both paths end at
' weiter, which marks the mail done and then deletes or moves it, and at jmp_insert, which removes
' the temporary file and closes the database.
Imports System.IO
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports Office = Microsoft.Office.Core
Imports System.Runtime.InteropServices
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Imports GBO
Imports GBO.FIRMA
Imports GBO.FIRMA_USER
Imports GBO.SYUSER
Imports GBO.FTYP
Imports GBO.KATEGORIE
Imports GBO.mdlOL
Imports GBO.EMLlog
Imports GBO.A_BO
Imports GBO.ADRESSE

Imports ValneRex

Partial Public Class PelvetorAddIn


    ''' <summary>
    ''' Item is taken as Object, so anything that is not a MailItem fails the cast below and ends
    ''' the method. Labels split the flow. The chain path runs from the split to weiter. NormalMail
    ''' handles mails without a usable chain, and CHK_VTL_OK asks the user. weiter marks and
    ''' disposes of the mail. jmp_insert only cleans up, so jumping to it directly leaves the mail
    ''' unmarked and unmoved.
    ''' </summary>
    Private Sub Pelvetor_Send(ByVal Item As Object)


        Dim box As Outlook.MailItem
        Dim bUI As Boolean

        Dim fi As FileInfo
        Dim sNewFile As String
        Dim sFilePath As String
        Dim sStoreName As String
        Dim lStoID As Long
        Dim sSubj As String
        Dim sAdresseIN As String
        Dim MailOutEmpfaenger As Boolean

        Dim lMailId As Long

        'Variablen ermitteln
        Dim lProjekt As Long
        Dim sEinheit As String
        Dim sKategorie As String
        Dim lMandant As Long
        Dim sOptionen As String
        Dim sExternal As String
        Dim sAnlage As String


        '2018-10-09
        Dim VF_ProjektEinheit() As String

        ' Both paths fill these same two instances. On the chain path, io may be replaced by the
        ' record that Read_GFALL returns.
        Dim io As New GFALL        '2016-04-20
        Dim stc As New MIVILOR     '2016-04-20
        Dim sMailFile As Object

        ' CHKmaildelete is shared state that weiter reads to decide on deletion. It is reset here
        ' so that a delete choice made in the dialog for an earlier mail cannot delete this one.
        ' Only the dialog on the NormalMail path sets it again.
        CHKmaildelete = False

        Try
            box = Item
        Catch
            Exit Sub
        End Try

        If box Is Nothing Then
            Exit Sub
        End If

        'nur die mit BillingInformation bzw. Options = pelvetor
        Try
            ' Mails whose chain equals one of these two literal markers are skipped before
            ' anything is logged, and so are chains already stamped with "|done". A failure while
            ' reading BillingInformation is ignored and processing goes on.
            If box.BillingInformation = "GF-EMAIL" Then Exit Sub
            If box.BillingInformation = "*Pelvetor*" Then Exit Sub

            If Len(box.BillingInformation) > 0 Then
                If box.BillingInformation.Contains("|done") Then Exit Sub

            End If

        Catch ex As Exception

        End Try

        PrintLog("-------", "--------------------------------------------------------")
        PrintLog("MailOut", Now.ToShortTimeString & " | " & Now.ToShortDateString)

        'Absenderdaten
        Try
            ' Sender and subject are read for the log only. If either property throws, the item is
            ' treated as unusable and the method leaves before any database connection is made.
            PrintLog("MailOut", "Sender : " & box.SenderEmailAddress)
        Catch ex As Exception
            PrintLog("MailOut", "Sender : " & ex.ToString)
            Exit Sub
        End Try

        'Mailbetreff
        Try
            PrintLog("MailOut", "Subject: " & box.Subject)
        Catch ex As Exception
            PrintLog("MailOut", "Subject: " & ex.ToString)
            Exit Sub
        End Try

        'BillingInformation beinhaltet die Pelvetor-Verkettung
        Dim VF_OlBill As String() '2020-02-02

        Try
            ' Splitting on "|" turns the chain into its fields. An empty BillingInformation yields
            ' a single empty field, which then fails the length check below. If the split throws,
            ' the mail goes to the user question when CHKoutgoingMail is set, and otherwise
            ' straight to weiter.
            VF_OlBill = box.BillingInformation.Split("|")
        Catch ex As Exception
            If CHKoutgoingMail Then
                GoTo NormalMail
            Else
                GoTo weiter
            End If
        End Try

        If VF_OlBill Is Nothing Then
            If CHKoutgoingMail Then
                GoTo NormalMail
            Else
                GoTo weiter
            End If
        End If

        'Wenn das letzte Feld leer ist, so müssen dennoch alle 5 Teile ermittelt werden


        PrintLog("MailOut", "Pelvetor: " & box.BillingInformation)

        ' A chain must have between 5 and 7 fields. Outside that range the mail is treated as a
        ' plain mail: it goes to the user question when CHKoutgoingMail is set. Otherwise it goes
        ' to jmp_insert, which neither marks nor moves it.
        If VF_OlBill.Length < 5 Then
            If CHKoutgoingMail Then
                GoTo NormalMail
            Else
                GoTo jmp_insert
            End If
        End If
        If VF_OlBill.Length > 7 Then
            If CHKoutgoingMail Then
                GoTo NormalMail
            Else
                GoTo jmp_insert
            End If
        End If

        '2018-11-07  Manuelle Suppression erfassen
        Try
            ' A chain without a case number in Mileage is also treated as a plain mail, because
            ' the chain path needs Mileage to look up or reuse the case number.
            If Len(box.Mileage) = 0 Then
                If CHKoutgoingMail Then
                    GoTo NormalMail
                Else
                    GoTo jmp_insert
                End If

            End If
        Catch ex As Exception

        End Try

        ' BillingInformation: Mandant|Projekt:Einheit|Kategorie
        lMandant = VF_OlBill(0)


        ' Field 1 holds the project, optionally followed by ":" and a unit. For the chain
        ' "5|120:A|3|MG:7|0" this gives Mandant 5, project 120, unit "A" and category "3". If
        ' field 1 is just "120", reading the unit throws and sEinheit becomes empty.
        VF_ProjektEinheit = VF_OlBill(1).Split(":")
        lProjekt = VF_ProjektEinheit(0)

        Try
            sEinheit = VF_ProjektEinheit(1)
        Catch ex As Exception
            sEinheit = ""
        End Try

        sKategorie = VF_OlBill(2)


        Dim iMag As Long = 0
        Dim iMie As Long = 0
        Try
            Dim VFmv() As String
            ' Field 3 is either "MG:n", stored in iMag, or "MV:n", stored in iMie; these later go
            ' to GFmangelId and GFmvertragsnr. Any other value, such as the "0" written by the
            ' dialog path, leaves both at 0. A missing number after the colon is swallowed by the
            ' catch.
            VFmv = VF_OlBill(3).Split(":")
            If VFmv(0) = "MG" Then iMag = VFmv(1)
            If VFmv(0) = "MV" Then iMie = VFmv(1)

        Catch ex As Exception

        End Try


        Try
            ' Field 4 always exists at this point because of the length check.
            sOptionen = VF_OlBill(4)
        Catch ex As Exception
            sOptionen = "0"
        End Try

        ' Fields 5 and 6 may be absent. Their catch blocks then supply "" for sExternal and "0"
        ' for sAnlage. sExternal is a semicolon-separated list of address numbers that become
        ' extra distribution rows further down.
        Try
            sExternal = VF_OlBill(5)
        Catch ex As Exception
            sExternal = ""

        End Try

        Try
            sAnlage = VF_OlBill(6)
        Catch ex As Exception
            sAnlage = "0"
        End Try

        Dim lMd As Long
        Try
            Try

                lMd = lMandant

                PrintLog("MailOut", ".. Switch DB-Connections")

                ' Connects to the database of the Mandant from the chain. NormalMail uses
                ' ConnectPelvetorDB instead.
                If Not SwitchPelvetorDB(lMd) Then
                    PrintLog("MailOut", "-- Exit: DB-Switch failed")
                    GoTo weiter
                End If

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: DB connect ...")
                PrintLog("MailOut", "* Except on DB-Switch - " & ex.ToString)
                GoTo weiter
            End Try

            Try
                ' Mileage carries the case number. If Read_GFALL finds a record for it, the mail
                ' was filed before, and control goes to weiter, which only marks and disposes of
                ' the mail. If no record is found, io starts as a fresh GFALL and keeps that
                ' number. A Mileage that cannot be read is logged and leaves lMailId at 0.
                lMailId = box.Mileage

                io = io.Read_GFALL(lMailId)

                If io Is Nothing Then
                    io = New GFALL
                Else
                    GoTo weiter
                End If

            Catch ex As Exception
                PrintLog("MailOut", "* Except on Mileage - " & ex.ToString)
            End Try


            Try
                Dim sEntryID As String

                ' EntryIDs longer than 32 characters are cut to their last 20 characters for the
                ' temporary file name. For example, a 140-character EntryID gives Substring(120),
                ' which is its final 20 characters. The temp folder is created if it is missing.
                If Len(box.EntryID) > 32 Then
                    sEntryID = box.EntryID.Substring(box.EntryID.Length - 20)
                    sNewFile = gUserApplPath & "\temp\" & sEntryID & ".msg"
                Else
                    sNewFile = gUserApplPath & "\temp\" & box.EntryID & ".msg"
                End If

                System.IO.Directory.CreateDirectory(gUserApplPath & "\temp")

                ' The done marker is appended before SaveAs so that the saved .msg already carries
                ' it. Any later pass over this item then stops at the "|done" check at the top.
                box.BillingInformation = box.BillingInformation & "|done " & Now.ToShortTimeString

                box.SaveAs(sNewFile, Type.Missing)

                'open File
                Dim RDOSession = CreateObject("Redemption.RDOsession")
                ' The saved file is reopened through a Redemption RDO session, one MAPI property
                ' is set to True, and the file is saved again. Both COM objects are then released
                ' explicitly, and any failure during release is ignored.
                sMailFile = RDOSession.GetMessageFromMsgFile(sNewFile)

                With sMailFile
                    .Fields("http://schemas.microsoft.com/mapi/proptag/0x0E1F000B") = True
                    .Save()
                End With

                Try
                    Marshal.ReleaseComObject(sMailFile)
                Catch ex1 As Exception
                End Try
                sMailFile = Nothing
                Try
                    Marshal.ReleaseComObject(RDOSession)
                Catch ex1 As Exception
                End Try
                RDOSession = Nothing

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Save as ...")
                PrintLog("MailOut", "* Except on MailSaveAs - " & ex.ToString)
                GoTo weiter
            End Try

            ' fi is created only after the Redemption save, so the size and extension read below
            ' come from the file that was saved last.
            fi = New FileInfo(sNewFile)


            '-----------------------------------------------------------------------
            'ServerDir
            'msg-file in der Dateiablage speichern
            'Store_ID vorgeben
            '-----------------------------------------------------------------------
            Try
                ' lMailId is still 0 only when Mileage could not be read; the case then gets a new
                ' GF number. Each stored file gets its own ST number, which is used both in the
                ' store file name and as the MIVILOR key.
                If lMailId = 0 Then lMailId = GetNewRecordID("GF")

                lStoID = GetNewRecordID("ST")

                ' The subject is cut to 100 characters before CreateFileName builds the store
                ' name. The .msg is then copied from the temp folder to gFilePath. The temporary
                ' copy stays in place until jmp_insert deletes it.
                sStoreName = CreateFileName(0, lMailId, lStoID, "GF", Left(box.Subject, 100)) & ".msg"

                sFilePath = gFilePath & sStoreName

                FileCopy(sNewFile, sFilePath)

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Filecopy ...")
                PrintLog("MailOut", " * Except on Mailfile Copy - " & ex.ToString)

                GoTo weiter
            End Try


            Try
                stc.STstoreid = lStoID
                stc.SThnr = 1
                stc.STtitel = Left(box.Subject, 100)
                stc.STdatum = Now
                stc.STfileorig = sNewFile
                stc.STfilename = sStoreName
                stc.STfilesize = fi.Length
                ' fi.Extension is ".msg", so Substring(1, 3) gives "msg". The same type is later
                ' copied into the GFALL record.
                stc.STfiletype = fi.Extension.Substring(1, Len(fi.Extension) - 1)

                ' If the storage record cannot be written, the method stops before any GFALL row
                ' exists, so nothing is removed. The mail is still marked done at weiter.
                If Not stc.Insert_MIVILOR(stc) Then
                    PrintLog("MailOut", "* Error bei Insert_MIVILOR")
                    GoTo weiter
                End If

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write miviLor ...")
                PrintLog("MailOut", "* Except on Writing MIVILOR - " & ex.ToString)

                GoTo weiter
            End Try


            '-----------------------------------------------------------------------
            'GFALL
            '-----------------------------------------------------------------------
            Try

                ' The case uses the number from Mileage, template number -3 and the label "eMail
                ' Out". Project, unit, category, the MG/MV values, Optionen and Anlage all come
                ' from the parsed chain: Optionen goes to GFvertraulich and Anlage to GFklasse.
                io.GFgfnummer = lMailId
                io.GFgfvorlagenr = -3
                io.GFvbez = "eMail Out"
                io.GFbezeichnung = LTrim(Left(box.Subject, 100))

                'Betreff aus der Aufgabe berücksichtigen bei Outlook 2010+
                If applicationObject.Version > "12" And io.GFbezeichnung = "" Then
                    ' When the subject is empty and Version compares above "12" as a string, the
                    ' task subject fills GFbezeichnung instead, again cut to 100 characters.
                    If Len(box.TaskSubject) > 0 Then io.GFbezeichnung = LTrim(Left(box.TaskSubject, 100))
                End If

                io.GFbemerkung = Extract_Bodytext(box)

                Try
                    io.GFprojektnr = lProjekt
                Catch ex As Exception
                    io.GFprojektnr = 0
                End Try
                Try
                    io.GFeinheitennr = sEinheit
                Catch ex As Exception
                    io.GFeinheitennr = ""
                End Try
                Try
                    io.GFkategorie = sKategorie
                Catch ex As Exception
                    io.GFkategorie = "0"
                End Try
                Try
                    io.GFmangelId = iMag
                Catch ex As Exception
                    io.GFmangelId = 0
                End Try
                Try
                    io.GFmvertragsnr = iMie
                Catch ex As Exception
                    io.GFmvertragsnr = 0
                End Try


                Try
                    io.GFvertraulich = sOptionen
                Catch ex As Exception
                    io.GFvertraulich = "0"
                End Try
                Try
                    io.GFklasse = sAnlage
                Catch ex As Exception
                    io.GFklasse = "0"
                End Try

                io.GFdatum = DateTime.Now
                io.GFsortierung = "0"
                io.GFfiletype = stc.STfiletype

                ' The chain path writes GFAart "D", while the dialog path writes "E". GFAstoreid
                ' ties the case to the MIVILOR row written just above, and GFAvorlage records the
                ' temporary path.
                io.GFAart = "D"
                io.GFAvorlage = sNewFile
                io.GFAjournal = -1
                io.GFAstoreid = lStoID

                ' A False result only logs the failure and goes to weiter. An exception
                ' additionally calls Geschäftsfall_löschen for lMailId before leaving.
                If io.Insert_GFALL(io) Then

                Else
                    PrintLog("MailOut", "* Error bei Insert_GFALL")
                    GoTo weiter
                End If

                PrintLog("MailOut", "GFall " & CStr(io.GFgfnummer) & " | " & io.GFbezeichnung)

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write GFALL ...")
                PrintLog("MailOut", "* Except on Writing GFALL - " & ex.ToString)
                Geschäftsfall_löschen(lMailId, 0)
                GoTo weiter
            End Try


            'merken, dass die Daten in Pelvetor abgelegt wurden -------------------------------------------
            '2018-08-15

            Try
                Dim mId As String
                ' EMLlog links the EntryID of the mail's folder and the id from GetMailItemId to
                ' the case and project numbers. A failure here is only logged, and filing
                ' continues with the distribution rows.
                mId = GetMailItemId(box)

                Dim emRec As New EMLlog

                emRec.EMLfolder = box.Parent.EntryID
                emRec.EMLid = mId
                emRec.EMLprojektnr = io.GFprojektnr
                emRec.EMLgfnummer = io.GFgfnummer
                emRec.Insert_EMLlog(emRec)

                emRec = Nothing

            Catch ex As Exception
                PrintLog("MailOut", "-Except:Writing EMLLOG - " & ex.ToString)
            End Try
            '-----------------------------------------------------------------------
            'GFALL_VTL      'Verteiler
            '-----------------------------------------------------------------------
            Try
                Dim cnt As Integer
                ' Outlook's Recipients collection is 1-based, so cnt runs from 1 to Count. Each
                ' recipient is looked up with GetF_ADadnr by address and name. Only recipients
                ' with a non-zero number become GFALL_VTL rows; the others are logged and skipped.
                For cnt = 1 To box.Recipients.Count


                    Dim ivt As New GFALL_VTL

                    PrintLog("MailOut", "Recv " & Format(cnt, "00") & ": " & box.Recipients(cnt).Address)
                    PrintLog("MailOut", "Name " & Format(cnt, "00") & ": " & box.Recipients(cnt).Name)

                    Dim sEmailAddress As String
                    Dim sEmailName As String

                    sEmailAddress = box.Recipients(cnt).Address
                    sEmailName = box.Recipients(cnt).Name

                    'bei EX-Adresse ist die Adresse eingeklammert
                    If Left(sEmailAddress, 1) = "'" Then
                        sEmailAddress = sEmailAddress.Substring(1, sEmailAddress.Length - 2)
                    End If


                    If Len(sEmailName) > 0 Then
                        sEmailName = sEmailName.Replace("'", "")
                    End If

                    ivt.GFVgfnummer = lMailId

                    'Empfänger resolven            2018-11-05

                    ivt.GFVadnr = GetF_ADadnr(sEmailAddress, sEmailName)

                    If ivt.GFVadnr = 0 Then
                        Trace.WriteLine("nicht gefunden: " & sEmailAddress)

                        'erneutes Auslesen
                        'Wird gebraucht, falls es sich um eine Verteilerliste handelt und mehr aufgelöst ist

#If 1 Then
                        Try
                            ' When the first lookup finds nothing, the same recipient is read
                            ' again through a Redemption SafeMailItem. One recipient property is
                            ' used as the address for a second lookup. Any error leaves GFVadnr at
                            ' 0, so the recipient is skipped.
                            Dim mi As Object = CreateObject("Redemption.SafeMailItem")

                            mi.Item = box


                            Try

                                Trace.WriteLine("MAIL: " & mi.Recipients.Item(cnt).Fields(&H39FE001E))

                                sEmailAddress = mi.Recipients.Item(cnt).Fields(&H39FE001E)
                                If Len(sEmailAddress) > 0 Then sEmailAddress = sEmailAddress.Replace("'", "")

                                ivt.GFVadnr = GetF_ADadnr(sEmailAddress, sEmailName)

                                'mail contained EX address
                            Catch ex As Exception
                                Trace.WriteLine("Fehler bei Zugriff auf &H39FE001E :" & ex.ToString)
                            End Try

                            mi = Nothing

                        Catch ex As Exception
                            PrintLog("MailOut", "* Error resolving EX:" & ex.ToString)
                        End Try
#End If
                    End If

                    PrintLog("MailOut", "Adresse: " & sEmailAddress & " | Name: " & sEmailName)

                    '------------------------------------------------------------------
                    ' Versand 2016-04-12
                    'Falls Adresse in Pelvetor, dann weiter, sonst ignorieren                    2. GFALL_VTL
                    '------------------------------------------------------------------
                    If ivt.GFVadnr Then
                        ' A found recipient gets its sort text from GetF_ADsube, the flag "P" and
                        ' GFVkopie 0, and the row is then passed to Kopieverteiler_schreiben. If
                        ' the insert fails, Geschäftsfall_löschen is called for the whole case and
                        ' the method continues at weiter.
                        ivt.GFVsort = GetF_ADsube(ivt.GFVadnr, False)
                        ivt.GFVzuskennz = "P"
                        ivt.GFVkopie = 0

                        PrintLog("MailOut", "Pelvetor: ==> " & ivt.GFVsort)

                        If Not ivt.Insert_GFALL_VTL_nocheck(ivt) Then
                            PrintLog("MailOut", "* Error bei Insert_GFALL_VTL")

                            Geschäftsfall_löschen(lMailId, 0)

                            GoTo weiter
                        End If

                        'der ivt als Übergabeparameter
                        Kopieverteiler_schreiben(ivt)

                    End If

                    If cnt = 1 Then
                        sSubj = ivt.GFVsort
                    End If

                Next


                Try

                    'Verknüpfungen vorhanden
                    If sExternal <> "" Then

                        Dim aCC() As String
                        ' The linked address numbers from field 5 become extra rows with GFVkopie
                        ' True; for example, "12;34" adds rows for 12 and 34. A part that is not a
                        ' number makes CLng throw. The catch below logs it and skips the remaining
                        ' parts, but the case stays filed. A failed insert here is only logged.
                        aCC = sExternal.Split(";")  '  separator = semicolon
                        'if cc-empfaenger >0     vbLF2017-01-15
                        If aCC.Length > 0 Then
                            For cnt = 1 To aCC.Length

                                Dim ivt As New GFALL_VTL
                                ivt.GFVgfnummer = lMailId
                                ivt.GFVadnr = CLng(aCC(cnt - 1))
                                ivt.GFVsort = GetF_ADsube(ivt.GFVadnr, False)
                                ivt.GFVzuskennz = "P"
                                ivt.GFVkopie = True

                                PrintLog("MailOut", "Pelvetor: ==> " & ivt.GFVsort & "(Verknüpfung)")

                                If Not ivt.Insert_GFALL_VTL_nocheck(ivt) Then
                                    PrintLog("MailOut", "* Error bei Insert_GFALL_VTL")
                                End If
                            Next
                        End If
                    End If


                Catch ex As Exception
                    PrintLog("MailOut", "* Fehler bei Zugriff auf BillingInformation-Element6 " & ex.ToString)
                End Try


            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write GFALL_VTL ...")
                PrintLog("MailOut", "* Except on Writing GFALL_VTL - " & ex.ToString)
                Geschäftsfall_löschen(lMailId, 0)
                GoTo weiter
            End Try

            ' Reaching this point means the chain mail was filed. CHKmaildelete stays False, so
            ' weiter can only move the mail, never delete it.
            CHKmaildelete = False

        Catch ex As Exception
            ' An unexpected error anywhere on the chain path goes to jmp_insert. The mail is then
            ' left without the saved done marker and is not moved.
            PrintLog("MailOut", "Pelvetor: FALSE")
            GoTo jmp_insert
        End Try

        ' Every chain run that ends normally, or that leaves through weiter, skips the NormalMail
        ' section entirely.
        GoTo weiter

NormalMail:

        Try
            ' If ConnectPelvetorDB fails or throws, nothing is filed, but the mail is still marked
            ' done at weiter.
            If Not ConnectPelvetorDB() Then
                PrintLog("MailOut", "---Exit: DB-Verbindung nicht aufgebaut")
                GoTo weiter
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: DB connect ...")
            PrintLog("MailOut", "-Except: DB-Connect - " & ex.ToString)
            GoTo weiter
        End Try

        'Mail was not original from Pelvetor, some custom could be necessary
        Trace.WriteLine("Manuell? nur Pelvetor-Kontakte = " & CHKPelvetorContactsOnly)
        ' With CHKPelvetorContactsOnly off, every unlinked mail goes straight to the question.
        ' MailOutEmpfaenger is then set, so the recipients are written as the rows.
        If Not CHKPelvetorContactsOnly Then
            MailOutEmpfaenger = True
            GoTo CHK_VTL_OK
        End If


        PrintLog("MailOut", "Anzahl Empfänger = " & box.Recipients.Count)


        'GFALL, VTL2
        '-----------------------------------------------------------------------
        Try

            ' For a mail of type "IN" only the sender is checked. Otherwise the first recipient
            ' found in Pelvetor is enough. If nothing matches, the user is not asked and the mail
            ' is left unmarked and unmoved.
            If GetMailType(box) = "IN" Then
                Dim ivt As New GFALL_VTL

                MailOutEmpfaenger = False

                PrintLog("MailIn", "Emailtype = " & box.SenderEmailType.ToUpper)

                Dim sEmailAddress As String
                Dim sEmailName As String
                ' For a sender of type "EX", the SMTP address is read through a Redemption
                ' SafeMailItem. If that fails, SenderEmailAddress is used as it stands.
                If box.SenderEmailType.ToUpper = "EX" Then
                    '----------------------------------------------------------------
                    'Empfänger aufloesen   - erst hier, da ich die Adresse brauche
                    '----------------------------------------------------------------

                    Try
                        Dim mi As Object = CreateObject("Redemption.SafeMailItem")

                        mi.Item = box

                        sEmailAddress = mi.Sender.SMTPAddress

                        mi = Nothing

                    Catch ex As Exception
                        PrintLog("MailIn", "Error resolving EX:" & ex.ToString)
                        sEmailAddress = box.SenderEmailAddress
                    End Try

                Else
                    sEmailAddress = box.SenderEmailAddress
                End If

                sEmailName = box.SenderName

                'bei EX-Adresse ist die Adresse eingeklammert
                If Left(sEmailAddress, 1) = "'" Then
                    sEmailAddress = sEmailAddress.Substring(1, sEmailAddress.Length - 2)
                End If

                If Len(sEmailName) > 0 Then
                    sEmailName = sEmailName.Replace("'", "")
                End If


                'ist E-Mail in Kontakten von Pelvetor enthalten
                ivt.GFVadnr = GetF_ADadnr(sEmailAddress, sEmailName)

                ' sAdresseIN keeps the sender's address number as text for the single distribution
                ' row written after the question. MailOutEmpfaenger False is what selects that
                ' branch later on.
                sAdresseIN = ivt.GFVadnr

                Trace.WriteLine("rGFV.GFVadnr = " & ivt.GFVadnr)


                '======================================================
                ' übernahme der Daten, da Info schon gecheckt ist
                '======================================================
                If ivt.GFVadnr Then

                    GoTo CHK_VTL_OK



                End If


            Else


                'Empfänger
                Dim ivt As New GFALL_VTL
                MailOutEmpfaenger = True
                Dim sEmailAddress As String
                Dim sEmailName As String

                Dim j As Long
                ' Recipients are checked in order, and the first one found in Pelvetor jumps to
                ' the question. The same unquoting and Redemption fallback as on the chain path
                ' apply, but errors in the fallback are ignored without logging.
                For j = 1 To box.Recipients.Count

                    'Empfänger checken, ob Pelvetor-Kontakt

                    PrintLog("MailOut", "Recv " & Format(j, "00") & ": " & box.Recipients(j).Address)
                    PrintLog("MailOut", "Name " & Format(j, "00") & ": " & box.Recipients(j).Name)

                    sEmailAddress = box.Recipients(j).Address
                    sEmailName = box.Recipients(j).Name

                    'bei EX-Adresse ist die Adresse eingeklammert
                    If Left(sEmailAddress, 1) = "'" Then
                        sEmailAddress = sEmailAddress.Substring(1, sEmailAddress.Length - 2)
                    End If


                    If Len(sEmailName) > 0 Then
                        sEmailName = sEmailName.Replace("'", "")
                    End If


                    'ist E-Mail in Kontakten von Pelvetor enthalten
                    ivt.GFVadnr = GetF_ADadnr(sEmailAddress, sEmailName)

                    If ivt.GFVadnr = 0 Then
                        Trace.WriteLine("nicht gefunden: " & sEmailAddress)

#If 1 Then
                        Try

                            Dim mi As Object = CreateObject("Redemption.SafeMailItem")

                            mi.Item = box

                            Try

                                Trace.WriteLine("MAIL: " & mi.Recipients.Item(j).Fields(&H39FE001E))


                                sEmailAddress = mi.Recipients.Item(j).Fields(&H39FE001E)
                                If Len(sEmailAddress) > 0 Then sEmailAddress = sEmailAddress.Replace("'", "")

                                ivt.GFVadnr = GetF_ADadnr(sEmailAddress, sEmailName)

                                'mail contained EX address
                            Catch ex As Exception

                            End Try

                            mi = Nothing

                        Catch ex As Exception

                        End Try
#End If

                    End If

                    Trace.WriteLine("rGFV.GFVadnr = " & ivt.GFVadnr)


                    If ivt.GFVadnr Then

                        GoTo CHK_VTL_OK
                    End If

                Next


            End If

        Catch ex As Exception
            Trace.WriteLine("Fehler bei der Ermittlung Sender/Empfänger")
        End Try

        ' Control reaches this line when no sender or recipient matched, or when the check threw.
        ' The mail then goes to jmp_insert with no question, no marker and no move.
        GoTo jmp_insert


CHK_VTL_OK:

        '-----------------------------------------------------
        'Meldung an User, Bedeutung erklären o schauen was sein soll, versenden oder nur abspeichern
        Try
            ' The question shows the first recipient's name and the subject. Answering No writes
            ' "abgelehnt" into BillingInformation and saves the item. If building the question
            ' throws, for example because Recipients(1) fails on a mail without recipients, the
            ' item is closed with its changes discarded and nothing is filed.
            If MsgBox("Das Email an " & vbTab & box.Recipients(1).Name & vbTab & ChrW(160) & vbCrLf & _
                   "mit dem Betreff " & vbTab & box.Subject & vbTab & ChrW(160) & vbCrLf & vbCrLf & _
                   "wurde nicht aus Pelvetor erstellt.   Soll es in Pelvetor abgelegt werden?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Email in Pelvetor ablegen?") = MsgBoxResult.No Then

                box.BillingInformation = "abgelehnt"
                box.Save()
                GoTo jmp_insert

            End If

            '2021-11-25
        Catch ex As Exception
            PrintLog("MailOut", "-Except:AskForOutgoingMail - " & ex.ToString)

            Try
                box.Close(Outlook.OlInspectorClose.olDiscard)

            Catch
                'wenn Item nicht verfügbar sollte es schon geschlossen sein

            End Try

            GoTo jmp_insert
        End Try

        '2021-11-25
        ' Bei einem Fehler wird die Email geschlossen - bearbeiten daher nicht möglich
        ' und auch bei commit save nicht sichernd
        '-----------------------------------------------------------------------
TRY2:
        'GFALL
        '-----------------------------------------------------------------------
        Try

            'Geschäftsfalleingabe vorbereiten
            io.GFgfnummer = GetNewRecordID("GF")


            ' The new GF number is drawn before the dialog so the distribution rows below can
            ' reference it. Every later failure calls Geschäftsfall_löschen with this number.
            Dim new_GF As GFALL_DTL_show

            '-----------------------------------------------------------------------
            'GFALL_VTL      'Verteiler
            '-----------------------------------------------------------------------
            Try
                ' With MailOutEmpfaenger False, the only row written is for the sender found
                ' earlier, whose number is converted back from sAdresseIN with CLng.
                If Not MailOutEmpfaenger Then
                    Dim ivt As New GFALL_VTL
                    ivt.GFVgfnummer = io.GFgfnummer
                    ivt.GFVadnr = CLng(sAdresseIN)
                    ivt.GFVsort = GetF_ADsube(CLng(sAdresseIN), False)
                    ivt.GFVzuskennz = "P"
                    ivt.GFVkopie = 0

                    If Not ivt.Insert_GFALL_VTL_nocheck(ivt) Then
                        PrintLog("MailOut", "-Error bei Insert_GFALL_VTL")
                        GoTo weiter
                    End If

                    Kopieverteiler_schreiben(ivt)
                Else
                    Dim iEmp As Integer
                    ' Every recipient found in Pelvetor is written here, not only the one that led
                    ' to the question.
                    For iEmp = 1 To box.Recipients.Count

                        Dim ivt As New GFALL_VTL
                        Dim sEmailAddress As String
                        Dim sEmailName As String

                        sEmailAddress = box.Recipients(iEmp).Address
                        sEmailName = box.Recipients(iEmp).Name

                        'bei EX-Adresse ist die Adresse eingeklammert
                        If Left(sEmailAddress, 1) = "'" Then
                            sEmailAddress = sEmailAddress.Substring(1, sEmailAddress.Length - 2)
                        End If

                        If Len(sEmailName) > 0 Then
                            sEmailName = sEmailName.Replace("'", "")
                        End If

                        ivt.GFVgfnummer = io.GFgfnummer
                        ivt.GFVadnr = GetF_ADadnr(sEmailAddress, sEmailName)

                        If ivt.GFVadnr = 0 Then
                            Trace.WriteLine("nicht gefunden: " & sEmailAddress)

                            Try
                                Dim mi As Object = CreateObject("Redemption.SafeMailItem")

                                mi.Item = box

                                Try

                                    Trace.WriteLine("MAIL: " & mi.Recipients.Item(iEmp).Fields(&H39FE001E))

                                    sEmailAddress = mi.Recipients.Item(iEmp).Fields(&H39FE001E)
                                    If Len(sEmailAddress) > 0 Then sEmailAddress = sEmailAddress.Replace("'", "")

                                    ivt.GFVadnr = GetF_ADadnr(sEmailAddress, sEmailName)

                                Catch ex As Exception
                                    Trace.WriteLine("Fehler bei Zugriff auf &H39FE001E :" & ex.ToString)
                                End Try

                                mi = Nothing

                            Catch ex As Exception
                                PrintLog("MailOut", "* Error resolving EX:" & ex.ToString)
                            End Try
                        End If

                        PrintLog("MailOut", "Adresse: " & sEmailAddress & " | Name: " & sEmailName)

                        If ivt.GFVadnr Then
                            ivt.GFVsort = GetF_ADsube(ivt.GFVadnr, False)
                            ivt.GFVzuskennz = "P"
                            ivt.GFVkopie = 0

                            PrintLog("MailOut", "Name " & Format(iEmp, "00") & ": " & ivt.GFVsort)

                            If Not ivt.Insert_GFALL_VTL_nocheck(ivt) Then
                                PrintLog("MailOut", "-Error bei Insert_GFALL_VTL (insert weitere)")
                                Geschäftsfall_löschen(io.GFgfnummer, 0)
                                GoTo weiter
                            End If

                            Kopieverteiler_schreiben(ivt)
                        End If

                        ' sSubj takes the first recipient's sort text and is passed to the dialog.
                        If iEmp = 1 Then
                            sSubj = ivt.GFVsort
                        End If
                    Next
                End If

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write GFALL_VTL (2) ...")
                PrintLog("MailOut", "-Except:Writing GFALL_VTL (2) - " & ex.ToString)
                Geschäftsfall_löschen(io.GFgfnummer, 0)
                GoTo weiter
            End Try

            Trace.WriteLine("MailOut" & vbTab & "... GFALL_VTL fertig geschrieben")
            Trace.WriteLine("MailOut" & vbTab & "... Body aufbereiten")

            ' Subject, body and fixed defaults (template -3, category and class "0") prefill the
            ' case. GFALL_DTL_show receives these values together with Move2FolderId,
            ' MailOutEmpfaenger and sSubj. The user's edits are read back from its GFX properties
            ' below.
            io.GFbezeichnung = LTrim(Left(box.Subject, 100))

            'Betreff aus der Aufgabe berücksichtigen bei Outlook 2010+
            If applicationObject.Version > "12" And io.GFbezeichnung = "" Then
                If Len(box.TaskSubject) > 0 Then io.GFbezeichnung = LTrim(Left(box.TaskSubject, 100))
            End If

            io.GFbemerkung = Extract_Bodytext(box)
            io.GFdatum = DateTime.Now
            io.GFgfvorlagenr = -3
            io.GFvbez = "eMail Out"
            io.GFsortierung = "0"
            io.GFkategorie = "0"
            io.GFklasse = "0"

            'texte auslesen und überschreiben lassen
            new_GF = New GFALL_DTL_show(43, io.GFgfnummer, io.GFbezeichnung, io.GFbemerkung, io.GFdatum, io.GFprojektnr, io.GFkategorie, Move2FolderId, MailOutEmpfaenger, sSubj)

            ' When gCmdRC reads "exit" after the dialog, Geschäftsfall_löschen is called for the
            ' case number and the mail is only marked done. CHKmaildelete is not set on this
            ' branch, so weiter will not delete the mail.
            If gCmdRC = "exit" Then
                PrintLog("MailOut", "---Exit: Benutzerabbruch")
                Geschäftsfall_löschen(io.GFgfnummer, 0)
                new_GF = Nothing
                GoTo weiter
            End If

            PrintLog("MailOut", "GFall " & CStr(io.GFgfnummer) & " | " & io.GFbezeichnung)

            io.GFbezeichnung = new_GF.GFXbezeichnung
            io.GFbemerkung = new_GF.GFXbemerkung
            io.GFdatum = new_GF.GFXdatum
            io.GFsortierung = "0"
            io.GFprojektnr = new_GF.GFXprojektnr
            io.GFeinheitennr = new_GF.GFXeinheitennr
            io.GFkategorie = new_GF.GFXkategorie
            io.GFklasse = new_GF.GFXklasse
            io.GFmangelId = new_GF.GFXmangelid
            io.GFmvertragsnr = new_GF.GFXmvertragsnr
            io.GFvertraulich = new_GF.GFXvertraulich
            ' The dialog decides whether weiter deletes the mail. The forward and reply choices
            ' are stored in shared flags that this method does not read.
            CHKmaildelete = new_GF.GFXmaildelete '2016-04-05
            CHKmailforward = new_GF.GFXforward '2016-03-30
            CHKmailreply = new_GF.GFXreply

            ' The chain is rebuilt from the edited values, with "0" as field 3 and no fields 5 or
            ' 6. For example, FirmaAktuell 5, project 120, unit "A", category 3 and option 0 give
            ' "5|120:A|3|0|0". Mileage then receives the case number, matching what the chain path
            ' reads.
            If io.GFeinheitennr = "" Then
                box.BillingInformation = FirmaAktuell & "|" & io.GFprojektnr & "|" & io.GFkategorie & "|0" & "|" & io.GFvertraulich
            Else
                box.BillingInformation = FirmaAktuell & "|" & io.GFprojektnr & ":" & io.GFeinheitennr & "|" & io.GFkategorie & "|0" & "|" & io.GFvertraulich
            End If

            'LeistungNr ( GFnumber) 
            box.Mileage = io.GFgfnummer

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: GFALL_DTL ...")
            PrintLog("MailOut", "-Except:GFALL-Eingabe - " & ex.ToString)

            Geschäftsfall_löschen(io.GFgfnummer, 0)
            GoTo weiter
        End Try


        'msg-file in der Dateiablage speichern
        '-----------------------------------------------------------------------
        Try
            Dim sEntryID As String

            ' This is the same temporary save as on the chain path. Here the "|done" marker is
            ' appended to the newly rebuilt chain before SaveAs.
            If Len(box.EntryID) > 32 Then
                sEntryID = box.EntryID.Substring(box.EntryID.Length - 20)
                sNewFile = gUserApplPath & "\temp\" & sEntryID & ".msg"
            Else
                sNewFile = gUserApplPath & "\temp\" & box.EntryID & ".msg"
            End If

            System.IO.Directory.CreateDirectory(gUserApplPath & "\temp")

            box.BillingInformation = box.BillingInformation & "|done " & Now.ToShortTimeString

            box.SaveAs(sNewFile, Type.Missing)

            'open File
            Dim RDOSession = CreateObject("Redemption.RDOsession")
            sMailFile = RDOSession.GetMessageFromMsgFile(sNewFile)

            With sMailFile
                .Fields("http://schemas.microsoft.com/mapi/proptag/0x0E1F000B") = True
                .Save()
            End With

            Try
                Marshal.ReleaseComObject(sMailFile)
            Catch ex1 As Exception
            End Try
            sMailFile = Nothing
            Try
                Marshal.ReleaseComObject(RDOSession)
            Catch ex1 As Exception
            End Try
            RDOSession = Nothing

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Save as ...")
            PrintLog("MailOut", "-Except:Mail speichern - " & ex.ToString)

            Geschäftsfall_löschen(io.GFgfnummer, 0)
            GoTo weiter
        End Try


        '2022-05-13
        ' Modificaiton for file-code D-in/E-out 
        fi = New FileInfo(sNewFile)


        '-----------------------------------------------------------------------
        'ServerDir
        'msg-file in der Dateiablage speichern
        'Store_ID vorgeben
        '-----------------------------------------------------------------------
        Try
            ' Store number and file name are built as on the chain path, except that the name uses
            ' the edited GFbezeichnung rather than the raw subject.
            lStoID = GetNewRecordID("ST") '2016-04-19

            sStoreName = CreateFileName(0, io.GFgfnummer, lStoID, "GF", io.GFbezeichnung) & ".msg"


            sFilePath = gFilePath & sStoreName

            FileCopy(sNewFile, sFilePath)

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Filecopy ...")
            PrintLog("MailOut", "-Except:Mailfile Copy - " & ex.ToString)

            fi = Nothing
            Geschäftsfall_löschen(io.GFgfnummer, 0)
            GoTo weiter
        End Try


        'ST mit Store_ID abspeichern

        Try


            stc.STstoreid = lStoID
            stc.SThnr = 1
            stc.STtitel = Left(box.Subject, 100)
            stc.STdatum = Now
            stc.STfileorig = sNewFile
            stc.STfilename = sStoreName
            stc.STfilesize = fi.Length
            stc.STfiletype = fi.Extension.Substring(1, Len(fi.Extension) - 1)



            ' Unlike the chain path, a failed MIVILOR insert here also calls
            ' Geschäftsfall_löschen, because distribution rows for this number already exist.
            If Not stc.Insert_MIVILOR(stc) Then
                PrintLog("MailOut", "-Error bei Insert_MIVILOR")

                Geschäftsfall_löschen(io.GFgfnummer, 0)
                GoTo weiter
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write miviLor ...")
            PrintLog("MailOut", "-Except:Writing MIVILOR - " & ex.ToString)

            Geschäftsfall_löschen(io.GFgfnummer, 0)
            GoTo weiter
        End Try

        '-----------------------------------------------------------------------

        io.GFfiletype = stc.STfiletype

        ' The dialog path writes GFAart "E" and, as on the chain path, points GFAstoreid at the
        ' MIVILOR row just written.
        io.GFAart = "E"
        io.GFAvorlage = sNewFile
        io.GFAjournal = -1
        io.GFAstoreid = lStoID

        Try
            ' A False result removes the GFALL_VTL rows for this number with Delete_ALL. An
            ' exception calls Geschäftsfall_löschen instead.
            If io.Insert_GFALL(io) Then

            Else
                PrintLog("MailOut", "-Error bei Insert_GFALL")

                Delete_ALL("GFALL_VTL", "GFVgfnummer = " & io.GFgfnummer)

                GoTo weiter
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write GFALL ...")
            PrintLog("MailOut", "-Except:Writing GFALL - " & ex.ToString)

            Geschäftsfall_löschen(io.GFgfnummer, 0)
            GoTo weiter
        End Try

        'merken, dass die Daten in Pelvetor abgelegt wurden -------------------------------------------
        '2018-08-15

        Try
            Dim mId As String
            mId = GetMailItemId(box)

            Dim emRec As New EMLlog

            emRec.EMLfolder = box.Parent.EntryID
            emRec.EMLid = mId
            emRec.EMLprojektnr = io.GFprojektnr
            emRec.EMLgfnummer = io.GFgfnummer
            emRec.Insert_EMLlog(emRec)

            emRec = Nothing

        Catch ex As Exception
            PrintLog("MailOut", "-Except:Writing EMLLOG - " & ex.ToString)
        End Try


' Most finished, skipped and failed runs continue here. The done marker and the current time are
' appended to whatever BillingInformation now holds, and the item is saved. Errors in this step
' are ignored.
weiter:

        'Mail als erledigt markieren
        '===================================================================================================================

        Try
            box.BillingInformation = Item.BillingInformation & "|done " & Now.ToShortTimeString
            box.Save()
        Catch ex As Exception

        End Try


        Try
            Trace.WriteLine("DEL/MOV:" & gMailDelMov & " | " & MailOutEmpfaenger & " | " & CHKmaildelete & " | Folder:" & Move2FolderId)

            ' Deletion takes precedence over moving. Otherwise the mail moves to Move2Folder only
            ' when Move2FolderId is set and gMailDelMov fits the path. Because And binds tighter
            ' than Or, "A" always allows the move, "J" only when MailOutEmpfaenger is False, and
            ' "B" only when it is True. Chain mails keep MailOutEmpfaenger False, so "B" never
            ' moves them.
            If CHKmaildelete Then
                box.Delete()
            Else

                If Move2FolderId <> "" Then
                    If (gMailDelMov = "J" Or gMailDelMov = "A") And MailOutEmpfaenger = False Or (gMailDelMov = "B" Or gMailDelMov = "A") And MailOutEmpfaenger = True Then
                        box.Move(Move2Folder)
                    End If
                End If
            End If
        Catch ex As Exception

        End Try

' This cleanup is shared by both paths. The temporary .msg is deleted, the item reference is
' dropped, and the database connection is closed, whether it came from SwitchPelvetorDB or
' ConnectPelvetorDB.
jmp_insert:

        '-------------------------------------------------------------------------

        VELLENIA.syFunktionen.FileDelete(sNewFile)

        box = Nothing
        ClosePelvetorDB("MailOut")

        PrintLog("MailOut", "Ende")

    End Sub


End Class
