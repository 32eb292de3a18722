' Files an outgoing Outlook mail item in the case database: a case record (GFALL), distribution
' rows (GFALL_VTL) for the sender or for recipients whose addresses resolve to stored address
' numbers, a store record (MIVILOR), and a copy of the mail as a .msg file under gFilePath. Inside
' the With block, control takes one of two routes. The automatic route is driven by the
' pipe-separated BillingInformation and the case number in Mileage. The interactive route asks the
' user and then fills a detail dialog. Both routes save the item to a temp .msg under
' gUserApplPath, append a "|done" stamp so later calls skip the item, and meet at the DONOTHING
' and PelvetorKontakte labels. The routine reads and writes shared state such as CHKmaildelete,
' CHKmailforward, CHKmailreply, gCmdRC and Move2FolderId, and it opens a database connection
' before requesting record IDs and closes it again at the end.
Imports Extensibility
Imports Microsoft.Office.Interop
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports ValneRex

Partial Public Class Connect
    Implements IDTExtensibility2


    ''' <summary>
    ''' Files a sent message as a business case. A filing code in BillingInformation plus a case
    ''' number in Mileage files it without asking. Otherwise, if CHKoutgoingMail is set, the user is
    ''' asked and fills in the case details in a dialog. Jumps to DONOTHING stamp the item and may
    ''' delete or move it; jumps to PelvetorKontakte only clean up.
    ''' </summary>
    Private Sub Pelvetor_Send(ByVal Item As Object)

        ' Typed view of Item that is used throughout the routine; it is set to Nothing again at
        ' PelvetorKontakte.
        Dim myMailItem As Outlook.MailItem

        ' Case number. It stays 0 when Mileage cannot be converted, and in that case a new ID is
        ' requested just before the mail file is stored.
        Dim myAuftragsnummer As Long = 0
        Dim myProjektnummer As Long = 0
        Dim myFilename As String
        Dim mySTstoreid As Long
        Dim myFIInfo As System.IO.FileInfo
        Dim myCopy2Folder As String
        ' Fields of BillingInformation split on "|". The automatic route accepts only 5 to 7
        ' fields.
        Dim myBillingInformation() As String
        ' Second field split on ":" into project number and optional unit, e.g. "4711:A3" gives
        ' project 4711 and unit "A3".
        Dim myProjektTeile() As String
        Dim myEinheit As String
        Dim myKategorie As String

        Dim myEmailAdr As String
        Dim myMailFromAdnr As String

        ' Filled from the fourth field: "MG:n" sets myMangelnummer and "MV:n" sets
        ' myGFALLVertragNr; both stay 0 otherwise.
        Dim myMangelnummer As Long = 0
        Dim myGFALLVertragNr As Long = 0

        Dim myVertraulich As String
        Dim myKlasse As String

        Dim myMandantAktuell As Long
        Dim myStoreFilename As String
        Dim myTargetFilename As String

        ' Case record used by both routes. The automatic route replaces it with a fresh instance
        ' when Read_GFALL finds no existing case.
        Dim OutlookMail As GBO.GFALL = New GBO.GFALL
        ' Store record for the .msg copy. Its STfiletype is reused as the case file type.
        Dim myMIVILOR As GBO.MIVILOR = New GBO.MIVILOR

        ' False means the sender is the case contact and True means the recipients are. The
        ' automatic route never assigns it, so its default False applies there when the move rule
        ' at the end is evaluated.
        Dim CHKreceiver As Boolean
        Dim myMailFromAddress As String
        Dim myMailFromName As String

        ' Taken from the first BillingInformation field and passed to SwitchPelvetorDB to choose
        ' the database.
        Dim myMailFromMANDANr As Long
        Dim myCount As Integer
        Dim myEmpfNr As Long


        ' Shared flag that is read at DONOTHING. Clearing it first means only this call's dialog
        ' can request that the item be deleted.
        CHKmaildelete = False
        Try
            ' Non-mail items fail this conversion and leave before any database work, so skipping
            ' the cleanup label leaves nothing open.
            myMailItem = Item
        Catch ex As Exception
            Exit Sub
        End Try

        If myMailItem Is Nothing Then Exit Sub
        With myMailItem

            Try
                ' Items already handled, or marked with one of these values, are skipped. The
                ' comparison with "*Pelvetor*" is plain string equality, so the asterisks are
                ' literal characters and not wildcards.
                If .BillingInformation = "GF-EMAIL" Then Exit Sub
                If .BillingInformation = "*Pelvetor*" Then Exit Sub
                If Len(.BillingInformation) > 0 Then
                    ' The "|done" stamp is appended by both save steps and again at DONOTHING, so
                    ' a later call for the same item ends here.
                    If .BillingInformation.Contains("|done") Then
                        Exit Sub
                    End If
                End If
            Catch ex As Exception
                'Norm
            End Try

            Call PrintLog("-------", "--------------------------------------------------------")
            Call PrintLog("MailOut", Now.ToShortTimeString & " | " & Now.ToShortDateString)
            Call PrintLog("MailOut", "Format: " & .BodyFormat & " | Billing: " & .BillingInformation)

            ' If the sender or the subject cannot be read, the routine ends at once. No connection
            ' has been opened yet at this point, so bypassing PelvetorKontakte is harmless.
            Try
                Call PrintLog("MailOut", "Sender : " & .SenderEmailAddress)
            Catch ex1 As Exception
                Call PrintLog("MailOut", "Sender : " & ex1.ToString)
                Exit Sub
            End Try
            Try
                Call PrintLog("MailOut", "Subject: " & .Subject)
            Catch ex1 As Exception
                Call PrintLog("MailOut", "Subject: " & ex1.ToString)
                Exit Sub
            End Try

            Try
                ' An empty BillingInformation splits into one empty field and is therefore caught
                ' by the length check below. If reading or splitting throws, CHKoutgoingMail alone
                ' decides the route.
                myBillingInformation = .BillingInformation.Split("|")
            Catch ex As Exception
                If CHKoutgoingMail Then
                    GoTo OutgoingMail
                Else
                    GoTo DONOTHING
                End If
            End Try

            If myBillingInformation Is Nothing Then
                If CHKoutgoingMail Then
                    GoTo OutgoingMail
                Else
                    GoTo DONOTHING
                End If
            Else
                ' Fewer than 5 or more than 7 fields means the item was not prepared for automatic
                ' filing. Without CHKoutgoingMail the item goes to PelvetorKontakte, which
                ' bypasses DONOTHING and so leaves the item unstamped.
                If myBillingInformation.Length < 5 Then
                    If CHKoutgoingMail Then
                        GoTo OutgoingMail
                    Else
                        GoTo PelvetorKontakte
                    End If
                End If
                If myBillingInformation.Length > 7 Then
                    If CHKoutgoingMail Then
                        GoTo OutgoingMail
                    Else
                        GoTo PelvetorKontakte
                    End If
                End If

                '20.04.2022 - automatischer MailOut auch aus dritten Tools
                '>> eigentlich soll GF nur aus Pelvetor-Kontakte angelegt werden.
                '   Nun wird die Filterung überflüssig,
                '   da der GeschFallNr in .Mileage nicht vorhanden ist.
                'Ansonsten: Dialog mit RadioButtons BillingInfo/Produkt

                Try
                    ' Without a case number in Mileage the automatic route is not taken, even when
                    ' the field count fits.
                    If Len(.Mileage) = 0 Then
                        If CHKoutgoingMail Then
                            GoTo OutgoingMail
                        Else
                            GoTo PelvetorKontakte
                        End If
                    End If
                Catch ex As Exception
                    'Norm (entweder Mileage oder Mandant setzen)
                End Try
            End If

            ' Expected layout: mandant|project[:unit]|Kategorie|MG:n or MV:n|Vertraulich|address
            ' list|Klasse, with the last two optional. "1|4711:A3|K|MG:12|0" gives mandant 1,
            ' project 4711, unit "A3", Kategorie "K", Mangelnummer 12, Vertraulich "0", no list
            ' and Klasse "0". The first two fields go through CLng and must be numeric.
            myMailFromMANDANr = CLng(myBillingInformation(0))

            myProjektTeile = myBillingInformation(1).Split(":")
            myProjektnummer = CLng(myProjektTeile(0))

            ' An entry without ":" has no second part. The index error is caught and the unit
            ' becomes empty.
            Try
                myEinheit = myProjektTeile(1)
            Catch ex As Exception
                myEinheit = ""
            End Try

            myKategorie = myBillingInformation(2)

            Dim String1() As String
            Try
                ' Only the prefixes "MG" and "MV" are recognised. Any other prefix, or a missing
                ' or non-numeric number, leaves both numbers at 0.
                String1 = myBillingInformation(3).Split(":")
                If String1(0) = "MG" Then myMangelnummer = CLng(String1(1))
                If String1(0) = "MV" Then myGFALLVertragNr = CLng(String1(1))
            Catch ex As Exception
                'Norm
            End Try

            ' Indexes 4 to 6 may be absent when only five or six fields were supplied. Each
            ' resulting index error falls back to "0", "" or "0".
            Try
                myVertraulich = myBillingInformation(4)
            Catch ex As Exception
                myVertraulich = "0"
            End Try

            Try
                myCopy2Folder = myBillingInformation(5)
            Catch ex As Exception
                myCopy2Folder = ""
            End Try

            Try
                myKlasse = myBillingInformation(6)
            Catch ex As Exception
                myKlasse = "0"
            End Try

            Try
                Try
                    ' The mandant from the first field selects the database for every following
                    ' read and write. If switching fails, nothing is filed, but DONOTHING still
                    ' stamps the item.
                    myMandantAktuell = myMailFromMANDANr

                    Call PrintLog("MailOut", ".. Switch DB-Connections")

                    If Not SwitchPelvetorDB(myMandantAktuell) Then
                        Call PrintLog("MailOut", "-- Exit: DB-Switch failed")
                        GoTo DONOTHING
                    End If

                Catch ex As Exception
                    MsgBox(ex.ToString(),
                           MsgBoxStyle.Exclamation,
                           "Error: DB connect ...")
                    Call PrintLog("MailOut", "* Except on DB-Switch - " & ex.ToString)
                    GoTo DONOTHING
                End Try

                'Bei "Mileage" ist die GFall-Nr eingetragen.
                Try
                    ' A non-numeric Mileage is only logged. It leaves the case number at 0, so a
                    ' new number is allocated further down.
                    myAuftragsnummer = CLng(myMailItem.Mileage)

                    ' Filing continues only when no case with this number exists yet. If a case is
                    ' found, the item goes straight to DONOTHING, which stamps it without writing
                    ' a second case record.
                    OutlookMail = OutlookMail.Read_GFALL(myAuftragsnummer)
                    If OutlookMail Is Nothing Then
                        OutlookMail = New GBO.GFALL
                    Else
                        GoTo DONOTHING
                    End If

                Catch ex As Exception
                    Call PrintLog("MailOut", "* Except on Mileage - " & ex.ToString)
                End Try

                Try
                    'Get Fileinformation from original for MIVILOR
                    If Len(.EntryID) > 32 Then
                        myFilename = gUserApplPath & "\temp\" & .EntryID.Substring(.EntryID.Length - 20) & ".msg"
                    Else
                        myFilename = gUserApplPath & "\temp\" & .EntryID & ".msg"
                    End If
                    ' CreateDirectory returns without change when the folder already exists, so
                    ' repeating it on every call does no harm.
                    System.IO.Directory.CreateDirectory(gUserApplPath & "\temp")

                    'Problem: in RTF-Mails bei Antwort und weiterleiten verschwindet der Body.
                    'Das hier scheint zu helfen.
                    Trace.WriteLine("DirektVorSaveAs: Bodyformat=" & .BodyFormat)
                    ' These traces read Body and HTMLBody right before SaveAs. The note above
                    ' links that access to RTF bodies being kept, so treat these lines as part of
                    ' the save and not as plain logging.
                    Trace.WriteLine("DirektVorSaveAs: Body=" & .Body)
                    Trace.WriteLine("DirektVorSaveAs: HTMLBody=" & .HTMLBody)


                    ' The stamp is set before SaveAs, so the stored .msg copy already carries
                    ' "|done", and the in-memory item carries it for the early-exit check.
                    .BillingInformation = .BillingInformation & "|done " & Now.ToShortTimeString
                    myMailItem.SaveAs(myFilename)

                    'Mail-Voralagen
                    Dim app2 As Object, mailRW As Object
                    ' The saved file is reopened through a Redemption RDO session, one boolean
                    ' property is set on it and the file is saved again, so the copy made below
                    ' includes that change. Failures while releasing the COM objects are ignored.
                    app2 = CreateObject("Redemption.RDOsession")
                    mailRW = app2.GetMessageFromMsgFile(myFilename)
                    mailRW.Fields("http://schemas.microsoft.com/mapi/proptag/0x0E1F000B") = True
                    mailRW.Save()
                    Try
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(mailRW)
                    Catch ex1 As Exception
                    End Try
                    Try
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(app2)
                    Catch ex1 As Exception
                    End Try

                Catch ex As Exception
                    MsgBox(ex.ToString(),
                           MsgBoxStyle.Exclamation,
                           "Error: Save as ...")
                    Call PrintLog("MailOut", "* Except on MailSaveAs - " & ex.ToString)
                    GoTo DONOTHING
                End Try

                ' Size and extension are read from the temp file after that rewrite, so the store
                ' record describes the final file.
                myFIInfo = New IO.FileInfo(myFilename)           '<======== End Meta

                ' A case number of 0 here means Mileage could not be converted. A fresh "GF" ID is
                ' taken before the file name is built, because CreateFileName uses that number.
                Try
                    'Mailbody copy to ECF-File
                    If myAuftragsnummer = 0 Then myAuftragsnummer = GBO.A_BO.GetNewRecordID("GF")

                    mySTstoreid = GBO.A_BO.GetNewRecordID("ST")

                    ' The stored name comes from CreateFileName with the case number, the new "ST"
                    ' store ID and at most 100 characters of the subject, plus ".msg". The file is
                    ' copied to gFilePath; the temp file stays until PelvetorKontakte deletes it.
                    myStoreFilename = syFunktionen.CreateFileName(0,
                                                                  myAuftragsnummer,
                                                                  mySTstoreid,
                                                                  "GF",
                                                                  Left(.Subject, 100)) &
                                                                  ".msg"
                    myTargetFilename = gFilePath & myStoreFilename
                    FileCopy(myFilename, myTargetFilename)
                Catch ex As Exception
                    MsgBox(ex.ToString(),
                           MsgBoxStyle.Exclamation,
                           "Error: Filecopy ...")
                    Call PrintLog("MailOut", " * Except on Mailfile Copy - " & ex.ToString)
                    GoTo DONOTHING
                End Try

                Try
                    'Mail schreiben

                    myMIVILOR.STstoreid = mySTstoreid
                    ' SThnr is fixed at 1. STfileorig keeps the temp path, while STfilename holds
                    ' the name used inside gFilePath.
                    myMIVILOR.SThnr = 1
                    myMIVILOR.STtitel = Left(.Subject, 100)
                    myMIVILOR.STdatum = Now()
                    myMIVILOR.STfileorig = myFilename
                    myMIVILOR.STfilename = myStoreFilename
                    myMIVILOR.STfilesize = myFIInfo.Length
                    ' Extension without its leading dot, so ".msg" becomes "msg". The same value
                    ' is copied to GFfiletype below.
                    myMIVILOR.STfiletype = myFIInfo.Extension.Substring(1, Len(myFIInfo.Extension) - 1)

                    'Mailfile speichern
                    If Not myMIVILOR.Insert_MIVILOR(myMIVILOR) Then
                        ' A False result ends filing here. DONOTHING still stamps the item, so
                        ' later calls skip it.
                        Call PrintLog("MailOut", "* Error bei Insert_MIVILOR")
                        GoTo DONOTHING
                    End If
                Catch ex As Exception
                    MsgBox(ex.ToString(),
                           MsgBoxStyle.Exclamation,
                           "Error: write miviLor ...")
                    Call PrintLog("MailOut", "* Except on Writing MIVILOR - " & ex.ToString)
                    GoTo DONOTHING
                End Try
                'Write GeschaeftsfallDaten als 00-Kopieverteiler
                '	Neuen GFALL-Record anlegen
                Try
                    OutlookMail.GFgfnummer = myAuftragsnummer
                    OutlookMail.GFgfvorlagenr = -3                 'OutlookEMail (eMailRW=-2, OutlookEMail=-3)
                    OutlookMail.GFvbez = "eMail Out"                    'Allgemeine Mail erkennen, sonst "SB-Auftrag"
                    OutlookMail.GFbezeichnung = LTrim(Left(.Subject, 100))
                    ' If the subject is empty and the version check passes, TaskSubject supplies
                    ' the title instead. Both values are cut to 100 characters and left-trimmed.
                    If applicationObject.Version > "12" And OutlookMail.GFbezeichnung = "" Then
                        If Len(.TaskSubject) > 0 Then
                            OutlookMail.GFbezeichnung = LTrim(Left(.TaskSubject, 100))
                        End If
                    End If
                    ' Extract_Bodytext derives the remark text from the mail item. The dialog
                    ' route uses it the same way.
                    OutlookMail.GFbemerkung = Extract_Bodytext(myMailItem)

                    ' Each copy below is wrapped so that a failing assignment falls back to 0, ""
                    ' or "0" and does not abort the case.
                    Try
                        OutlookMail.GFprojektnr = myProjektnummer
                    Catch ex As Exception
                        OutlookMail.GFprojektnr = 0
                    End Try

                    Try
                        OutlookMail.GFeinheitennr = myEinheit
                    Catch ex As Exception
                        OutlookMail.GFeinheitennr = ""
                    End Try

                    Try
                        OutlookMail.GFkategorie = myKategorie
                    Catch ex As Exception
                        OutlookMail.GFkategorie = "0"
                    End Try

                    Try
                        OutlookMail.GFmangelId = myMangelnummer
                    Catch ex As Exception
                        OutlookMail.GFmangelId = 0
                    End Try

                    Try
                        OutlookMail.GFmvertragsnr = myGFALLVertragNr
                    Catch ex As Exception
                        OutlookMail.GFmvertragsnr = 0
                    End Try

                    Try
                        OutlookMail.GFvertraulich = myVertraulich
                    Catch ex As Exception
                        OutlookMail.GFvertraulich = "0"
                    End Try

                    Try
                        OutlookMail.GFklasse = myKlasse
                    Catch ex As Exception
                        OutlookMail.GFklasse = "0"
                    End Try

                    OutlookMail.GFdatum = Date.Now                      'Datum des Emailas
                    OutlookMail.GFsortierung = "0"                        'Email aus BIN
                    OutlookMail.GFfiletype = myMIVILOR.STfiletype
                    ' GFAart is "D" on this automatic route; the dialog route writes "E".
                    OutlookMail.GFAart = "D"
                    OutlookMail.GFAvorlage = myFilename
                    OutlookMail.GFAjournal = -1
                    ' GFAstoreid ties the case to the store record written just before.
                    OutlookMail.GFAstoreid = mySTstoreid

                    ' A False result from Insert_GFALL goes to DONOTHING without a delete call. An
                    ' exception instead removes the case through Geschäftsfall_löschen before
                    ' stamping.
                    If Not OutlookMail.Insert_GFALL(OutlookMail) Then        'GeschaeftsfallView > GFhnr=0
                        Call PrintLog("MailOut", "* Error bei Insert_GFALL")
                        GoTo DONOTHING
                    Else
                        Call PrintLog("MailOut", "GFall " & OutlookMail.GFgfnummer & " | " & OutlookMail.GFbezeichnung)
                    End If
                Catch ex As Exception
                    MsgBox(ex.ToString(),
                           MsgBoxStyle.Exclamation,
                           "Error: write GFALL ...")
                    Call PrintLog("MailOut", "* Except on Writing GFALL - " & ex.ToString)
                    GBO.A_BO.Geschäftsfall_löschen(myAuftragsnummer, 0)
                    GoTo DONOTHING
                End Try
                'Write GeschaeftsfallVerteiler als 00-Kopieverteiler
                '	Neuen GFALL_VTL-Record anlegen

                Dim OutlookMailVerteiler As GBO.GFALL_VTL

                Try
                    'VTLADR als KV anlegen
                    For myCount = 1 To .Recipients.Count

                        OutlookMailVerteiler = New GBO.GFALL_VTL

                        Call PrintLog("MailOut", "Recv " & Format(myCount, "00") & ": " & .Recipients(myCount).Address)
                        Call PrintLog("MailOut", "Name " & Format(myCount, "00") & ": " & .Recipients(myCount).Name)

                        Dim CHKToFind2 As String
                        CHKToFind2 = .Recipients(myCount).Address
                        Dim myName As String
                        myName = .Recipients(myCount).Name

                        If Left(CHKToFind2, 1) = "'" Then
                            CHKToFind2 = CHKToFind2.Substring(1, CHKToFind2.Length - 2)
                        End If
                        If Len(myName) > 0 Then
                            myName = myName.Replace("'", "")
                        End If

                        OutlookMailVerteiler.GFVgfnummer = myAuftragsnummer
                        ' GetF_ADadnr matches address and name to an address number. A result of 0
                        ' means no match, which triggers the second lookup below.
                        OutlookMailVerteiler.GFVadnr = GBO.ADRESSE.GetF_ADadnr(CHKToFind2, myName)

                        If OutlookMailVerteiler.GFVadnr = 0 Then
                            Trace.WriteLine("nicht gefunden: " & CHKToFind2)

                            Try
                                ' Second attempt: read the recipient at the same index through a
                                ' Redemption SafeMailItem, use the value of field &H39FE001E as
                                ' the address, strip apostrophes and look up again. Any failure
                                ' here leaves the number at 0.
                                Dim mySafeItem = CreateObject("Redemption.SafeMailItem")
                                mySafeItem.Item = myMailItem

                                Try
                                    Trace.WriteLine("MAIL: " & mySafeItem.Recipients.Item(myCount).Fields(&H39FE001E))
                                    CHKToFind2 = mySafeItem.Recipients.Item(myCount).Fields(&H39FE001E)

                                    If Len(CHKToFind2) > 0 Then
                                        CHKToFind2 = CHKToFind2.Replace("'", "")
                                    End If

                                    OutlookMailVerteiler.GFVadnr = GBO.ADRESSE.GetF_ADadnr(CHKToFind2, myName)

                                Catch ex As Exception
                                    Trace.WriteLine("Fehler bei Zugriff auf &H39FE001E :" & ex.ToString)
                                End Try

                                mySafeItem = Nothing
                            Catch ex As Exception
                                Call PrintLog("MailOut", "* Error resolving EX:" & ex.ToString)
                            End Try
                        End If

                        Call PrintLog("MailOut", "Adresse: " & CHKToFind2 & " | Name: " & myName)

                        ' Only recipients with a resolved number get a distribution row; unknown
                        ' recipients are skipped without error. GFVkopie is 0 here and -1 for
                        ' entries from the address list further down.
                        If OutlookMailVerteiler.GFVadnr <> 0 Then

                            ' GFVsort comes from GetF_ADsube for the resolved number. For the
                            ' first recipient the same value also becomes myEmailAdr.
                            OutlookMailVerteiler.GFVsort = GBO.ADRESSE.GetF_ADsube(OutlookMailVerteiler.GFVadnr, False)
                            OutlookMailVerteiler.GFVzuskennz = "P"
                            OutlookMailVerteiler.GFVkopie = 0

                            Call PrintLog("MailOut", "Pelvetor: ==> " & OutlookMailVerteiler.GFVsort)

                            ' A failed insert deletes the whole case, including rows already
                            ' written for earlier recipients, and ends filing.
                            If Not OutlookMailVerteiler.Insert_GFALL_VTL_nocheck(OutlookMailVerteiler) Then
                                Call PrintLog("MailOut", "* Error bei Insert_GFALL_VTL")
                                GBO.A_BO.Geschäftsfall_löschen(myAuftragsnummer, 0)
                                GoTo DONOTHING
                            End If

                            ' Kopieverteiler_schreiben is called once for each inserted row, right
                            ' after that row is written.
                            Call Kopieverteiler_schreiben(OutlookMailVerteiler)
                        End If

                        ' myEmailAdr is taken from the first recipient even when that recipient
                        ' was not resolved.
                        If myCount = 1 Then
                            myEmailAdr = OutlookMailVerteiler.GFVsort
                        End If
                    Next

                    Try
                        ' The address list is field index 5: address numbers separated by ";". For
                        ' example "12;34" writes rows for 12 and 34 with GFVkopie -1. A failed
                        ' insert is only logged. A non-numeric entry throws, is logged below, and
                        ' skips the remaining entries.
                        If myCopy2Folder <> "" Then
                            Dim myPersonen() As String = myCopy2Folder.Split(";")

                            If myPersonen.Length > 0 Then
                                For myCount = 1 To myPersonen.Length

                                    OutlookMailVerteiler = New GBO.GFALL_VTL
                                    OutlookMailVerteiler.GFVgfnummer = myAuftragsnummer
                                    OutlookMailVerteiler.GFVadnr = CLng(myPersonen(myCount - 1))
                                    OutlookMailVerteiler.GFVsort = GBO.ADRESSE.GetF_ADsube(OutlookMailVerteiler.GFVadnr, False)
                                    OutlookMailVerteiler.GFVzuskennz = "P"
                                    OutlookMailVerteiler.GFVkopie = -1

                                    Call PrintLog("MailOut", "Pelvetor: ==> " & OutlookMailVerteiler.GFVsort & "(Verknüpfung)")

                                    If Not OutlookMailVerteiler.Insert_GFALL_VTL_nocheck(OutlookMailVerteiler) Then
                                        Call PrintLog("MailOut", "* Error bei Insert_GFALL_VTL")
                                    End If
                                Next
                            End If
                        End If
                    Catch ex As Exception
                        Call PrintLog("MailOut", "* Fehler bei Zugriff auf BillingInformation-Element6 " & ex.ToString)
                    End Try

                Catch ex As Exception
                    MsgBox(ex.ToString(),
                           MsgBoxStyle.Exclamation,
                           "Error: write GFALL_VTL ...")
                    Call PrintLog("MailOut", "* Except on Writing GFALL_VTL - " & ex.ToString)
                    ' Any other failure while writing distribution rows deletes the case before
                    ' DONOTHING.
                    GBO.A_BO.Geschäftsfall_löschen(myAuftragsnummer, 0)
                    GoTo DONOTHING
                End Try

                ' The automatic route never deletes the item, so at DONOTHING only the move rule
                ' can apply.
                CHKmaildelete = False

            Catch ex As Exception
                ' Any uncaught error in filing ends at PelvetorKontakte, which skips the stamp and
                ' the delete/move step.
                Call PrintLog("MailOut", "Pelvetor: FALSE")
                GoTo PelvetorKontakte
            End Try

            ' Successful automatic filing skips the question, the dialog and the second save
            ' block, and goes straight to stamping.
            GoTo DONOTHING

OutgoingMail:
            'Mails versenden ohne GF
            Try
                ' No mandant has been read on this route, so ConnectPelvetorDB is used instead of
                ' SwitchPelvetorDB. If it fails, the item is stamped at DONOTHING without being
                ' filed.
                If Not ConnectPelvetorDB() Then
                    Call PrintLog("MailOut", "---Exit: DB-Verbindung nicht aufgebaut")
                    GoTo DONOTHING
                End If
            Catch ex As Exception
                MsgBox(ex.ToString(),
                       MsgBoxStyle.Exclamation,
                       "Error: DB connect ...")
                Call PrintLog("MailOut", "-Except: DB-Connect - " & ex.ToString)
                GoTo DONOTHING
            End Try

            Trace.WriteLine("Manuell? nur Pelvetor-Kontakte = " & CHKPelvetorContactsOnly)
            ' With CHKPelvetorContactsOnly, the user is asked only when a known contact is
            ' involved: the sender for mails of type "IN", otherwise any recipient. Without the
            ' flag, the user is always asked and the recipients become the contacts.
            If CHKPelvetorContactsOnly Then

                Call PrintLog("MailOut", "Anzahl Empfänger = " & .Recipients.Count)
                Try
                    If GetMailType(myMailItem) = "IN" Then
                        Dim OutlookMailVerteiler As GBO.GFALL_VTL
                        OutlookMailVerteiler = New GBO.GFALL_VTL
                        ' With CHKreceiver False, the filing step below writes a single
                        ' distribution row for the sender from myMailFromAdnr.
                        CHKreceiver = False

                        'Sender ermitteln
                        Call PrintLog("MailIn", "Emailtype = " & .SenderEmailType.ToUpper)
                        ' For sender type "EX" the SMTP address is read through a Redemption
                        ' SafeMailItem. If that fails, or for any other sender type,
                        ' SenderEmailAddress is used.
                        If .SenderEmailType.ToUpper = "EX" Then

                            Try
                                Dim mySafeItem = CreateObject("Redemption.SafeMailItem")
                                mySafeItem.Item = myMailItem
                                myMailFromAddress = mySafeItem.Sender.SMTPAddress
                                mySafeItem = Nothing
                            Catch ex As Exception
                                Call PrintLog("MailIn", "Error resolving EX:" & ex.ToString)
                                myMailFromAddress = .SenderEmailAddress
                            End Try
                        Else
                            myMailFromAddress = .SenderEmailAddress
                        End If

                        'Sendername übernehmen
                        myMailFromName = .SenderName

                        If Left(myMailFromAddress, 1) = "'" Then
                            myMailFromAddress = myMailFromAddress.Substring(1, myMailFromAddress.Length - 2)
                        End If

                        If Len(myMailFromName) > 0 Then
                            myMailFromName = myMailFromName.Replace("'", "")
                        End If

                        OutlookMailVerteiler.GFVadnr = GBO.ADRESSE.GetF_ADadnr(myMailFromAddress, myMailFromName)
                        ' Kept as text for the filing step, which converts it back with CLng. It
                        ' is read only when CHKreceiver is False, and that happens only on this
                        ' branch after a nonzero match.
                        myMailFromAdnr = CStr(OutlookMailVerteiler.GFVadnr)

                        Trace.WriteLine("rGFV.GFVadnr = " & OutlookMailVerteiler.GFVadnr)

                        If OutlookMailVerteiler.GFVadnr <> 0 Then
                            GoTo Frage4Pelvetor
                        End If

                    Else

                        Dim OutlookMailVerteiler As GBO.GFALL_VTL
                        OutlookMailVerteiler = New GBO.GFALL_VTL
                        ' The first recipient that resolves, directly or through the fallback
                        ' field, is enough to ask the question. The found number is not kept,
                        ' because the filing step resolves all recipients again.
                        CHKreceiver = True

                        'Empfänger
                        For myEmpfNr = 1 To .Recipients.Count

                            Call PrintLog("MailOut", "Recv " & Format(myEmpfNr, "00") & ": " & .Recipients(myEmpfNr).Address)
                            Call PrintLog("MailOut", "Name " & Format(myEmpfNr, "00") & ": " & .Recipients(myEmpfNr).Name)

                            Dim CHKToFind2 As String
                            CHKToFind2 = .Recipients(myEmpfNr).Address
                            Dim myName As String
                            myName = .Recipients(myEmpfNr).Name

                            If Left(CHKToFind2, 1) = "'" Then
                                CHKToFind2 = CHKToFind2.Substring(1, CHKToFind2.Length - 2)
                            End If
                            If Len(myName) > 0 Then
                                myName = myName.Replace("'", "")
                            End If

                            OutlookMailVerteiler.GFVadnr = GBO.ADRESSE.GetF_ADadnr(CHKToFind2, myName)

                            If OutlookMailVerteiler.GFVadnr = 0 Then
                                Trace.WriteLine("nicht gefunden: " & CHKToFind2)

                                Try
                                    Dim mySafeItem = CreateObject("Redemption.SafeMailItem")
                                    mySafeItem.Item = myMailItem

                                    Try
                                        Trace.WriteLine("MAIL: " & mySafeItem.Recipients.Item(myEmpfNr).Fields(&H39FE001E))
                                        CHKToFind2 = mySafeItem.Recipients.Item(myEmpfNr).Fields(&H39FE001E)

                                        If Len(CHKToFind2) > 0 Then
                                            CHKToFind2 = CHKToFind2.Replace("'", "")
                                        End If

                                        OutlookMailVerteiler.GFVadnr = GBO.ADRESSE.GetF_ADadnr(CHKToFind2, myName)

                                    Catch ex As Exception
                                        'Norm
                                    End Try

                                    mySafeItem = Nothing
                                Catch ex As Exception
                                    'Norm
                                End Try
                            End If

                            Trace.WriteLine("rGFV.GFVadnr = " & OutlookMailVerteiler.GFVadnr)

                            If OutlookMailVerteiler.GFVadnr <> 0 Then
                                GoTo Frage4Pelvetor

                            End If
                        Next myEmpfNr
                    End If
                Catch ex As Exception
                    Trace.WriteLine("Fehler bei der Ermittlung Sender/Empfänger")
                End Try
                ' Reached when no contact resolved or when detection threw. The item is neither
                ' asked about nor stamped.
                GoTo PelvetorKontakte
            Else
                CHKreceiver = True
            End If

Frage4Pelvetor:
            Try
                ' The question names the first recipient. If the item has no recipients, reading
                ' Recipients(1) throws, and the catch closes the item with olDiscard and leaves it
                ' unstamped.
                If MsgBox("Das Email an " & vbTab & .Recipients(1).Name & vbTab & ChrW(160) & vbCrLf &
                          "mit dem Betreff " & vbTab & .Subject & vbTab & ChrW(160) & vbCrLf & vbCrLf &
                          "wurde nicht aus Pelvetor erstellt.   Soll es in Pelvetor abgelegt werden?",
                          MsgBoxStyle.YesNo + MsgBoxStyle.Question,
                          "Email in Pelvetor ablegen?") = MsgBoxResult.No Then
                    ' A "No" answer replaces the whole BillingInformation with "abgelehnt", saves
                    ' the item and skips stamping.
                    .BillingInformation = "abgelehnt"
                    .Save()
                    GoTo PelvetorKontakte
                End If
            Catch ex As Exception
                Call PrintLog("MailOut", "-Except:AskForOutgoingMail - " & ex.ToString)
                Try
                    .Close(Outlook.OlInspectorClose.olDiscard)
                Catch ex1 As Exception
                    'Norm
                End Try
                GoTo PelvetorKontakte
            End Try

            Try
                ' The case number is allocated before any distribution row, so that every row
                ' written below can reference it.
                OutlookMail.GFgfnummer = GBO.A_BO.GetNewRecordID("GF")
                Try
                    If Not CHKreceiver Then
                        'GFALL_VTL anlegen
                        Dim OutlookMailVerteiler As GBO.GFALL_VTL
                        OutlookMailVerteiler = New GBO.GFALL_VTL
                        OutlookMailVerteiler.GFVgfnummer = OutlookMail.GFgfnummer
                        ' myMailFromAdnr is nonzero here, because this branch is reached only
                        ' after the sender lookup succeeded.
                        OutlookMailVerteiler.GFVadnr = CLng(myMailFromAdnr)
                        OutlookMailVerteiler.GFVsort = GBO.ADRESSE.GetF_ADsube(CLng(myMailFromAdnr), False)
                        OutlookMailVerteiler.GFVzuskennz = "P"
                        OutlookMailVerteiler.GFVkopie = 0
                        If Not OutlookMailVerteiler.Insert_GFALL_VTL_nocheck(OutlookMailVerteiler) Then
                            Call PrintLog("MailOut", "-Error bei Insert_GFALL_VTL")
                            GoTo DONOTHING
                        End If
                        Call Kopieverteiler_schreiben(OutlookMailVerteiler)
                    Else
                        ' Resolution works as on the automatic route, but the rows are tied to the
                        ' newly allocated number, and unknown recipients are skipped.
                        For myCount = 1 To .Recipients.Count
                            'GFALL_VTL anlegen
                            Dim OutlookMailVerteiler As GBO.GFALL_VTL
                            OutlookMailVerteiler = New GBO.GFALL_VTL

                            Dim CHKToFind2 As String
                            CHKToFind2 = .Recipients(myCount).Address
                            Dim myName As String
                            myName = .Recipients(myCount).Name

                            If Left(CHKToFind2, 1) = "'" Then
                                CHKToFind2 = CHKToFind2.Substring(1, CHKToFind2.Length - 2)
                            End If
                            If Len(myName) > 0 Then
                                myName = myName.Replace("'", "")
                            End If

                            OutlookMailVerteiler.GFVgfnummer = OutlookMail.GFgfnummer
                            OutlookMailVerteiler.GFVadnr = GBO.ADRESSE.GetF_ADadnr(CHKToFind2, myName)

                            If OutlookMailVerteiler.GFVadnr = 0 Then
                                Trace.WriteLine("nicht gefunden: " & CHKToFind2)

                                Try
                                    Dim mySafeItem = CreateObject("Redemption.SafeMailItem")
                                    mySafeItem.Item = myMailItem

                                    Try
                                        Trace.WriteLine("MAIL: " & mySafeItem.Recipients.Item(myCount).Fields(&H39FE001E))
                                        CHKToFind2 = mySafeItem.Recipients.Item(myCount).Fields(&H39FE001E)

                                        If Len(CHKToFind2) > 0 Then
                                            CHKToFind2 = CHKToFind2.Replace("'", "")
                                        End If

                                        OutlookMailVerteiler.GFVadnr = GBO.ADRESSE.GetF_ADadnr(CHKToFind2, myName)

                                    Catch ex As Exception
                                        Trace.WriteLine("Fehler bei Zugriff auf &H39FE001E :" & ex.ToString)
                                    End Try

                                    mySafeItem = Nothing
                                Catch ex As Exception
                                    Call PrintLog("MailOut", "* Error resolving EX:" & ex.ToString)
                                End Try
                            End If

                            Call PrintLog("MailOut", "Adresse: " & CHKToFind2 & " | Name: " & myName)

                            If OutlookMailVerteiler.GFVadnr <> 0 Then

                                OutlookMailVerteiler.GFVsort = GBO.ADRESSE.GetF_ADsube(OutlookMailVerteiler.GFVadnr, False)
                                OutlookMailVerteiler.GFVzuskennz = "P"
                                OutlookMailVerteiler.GFVkopie = 0

                                Call PrintLog("MailOut", "Name " & Format(myCount, "00") & ": " & OutlookMailVerteiler.GFVsort)

                                If Not OutlookMailVerteiler.Insert_GFALL_VTL_nocheck(OutlookMailVerteiler) Then
                                    Call PrintLog("MailOut", "-Error bei Insert_GFALL_VTL (insert weitere)")
                                    ' This exit removes the case together with rows written for
                                    ' earlier recipients.
                                    GBO.A_BO.Geschäftsfall_löschen(OutlookMail.GFgfnummer, 0)
                                    GoTo DONOTHING
                                End If
                                Call Kopieverteiler_schreiben(OutlookMailVerteiler)
                            End If

                            ' The first recipient's GFVsort is passed to the detail dialog below
                            ' as myEmailAdr.
                            If myCount = 1 Then
                                myEmailAdr = OutlookMailVerteiler.GFVsort
                            End If
                        Next
                    End If
                Catch ex As Exception
                    MsgBox(ex.ToString(),
                           MsgBoxStyle.Exclamation,
                           "Error: write GFALL_VTL (2) ...")
                    Call PrintLog("MailOut", "-Except:Writing GFALL_VTL (2) - " & ex.ToString)
                    ' Exceptions while resolving recipients or writing rows delete the newly
                    ' allocated case.
                    GBO.A_BO.Geschäftsfall_löschen(OutlookMail.GFgfnummer, 0)
                    GoTo DONOTHING
                End Try
                Trace.WriteLine("MailOut" & vbTab & "... GFALL_VTL fertig geschrieben")

                Trace.WriteLine("MailOut" & vbTab & "... Body aufbereiten")
                ' Defaults shown in the dialog: the subject (or TaskSubject) as title, the
                ' extracted body, the current time, and Kategorie and Klasse "0".
                OutlookMail.GFbezeichnung = LTrim(Left(.Subject, 100))
                If applicationObject.Version > "12" And OutlookMail.GFbezeichnung = "" Then
                    If Len(.TaskSubject) > 0 Then
                        OutlookMail.GFbezeichnung = LTrim(Left(.TaskSubject, 100))
                    End If
                End If
                OutlookMail.GFbemerkung = Extract_Bodytext(myMailItem)
                OutlookMail.GFdatum = Date.Now                 'Datum des Emailas
                OutlookMail.GFgfvorlagenr = -3                 'OutlookEMail (eMailRW=-2, OutlookEMail=-3)
                OutlookMail.GFvbez = "eMail Out"
                OutlookMail.GFsortierung = "0"
                OutlookMail.GFkategorie = "0"
                OutlookMail.GFklasse = "0"

                'In Pelvetor ablegen
                Dim FrmGFAdtl As New GFALL_DTL_show(43,
                                                       OutlookMail.GFgfnummer,
                                                       OutlookMail.GFbezeichnung,
                                                       OutlookMail.GFbemerkung,
                                                       OutlookMail.GFdatum,
                                                       OutlookMail.GFprojektnr,
                                                       OutlookMail.GFkategorie,
                                                       Move2FolderId,
                                                       CHKreceiver,
                                                       myEmailAdr)
                ' The dialog's outcome is read from the shared gCmdRC after the form object has
                ' been created. "exit" counts as a cancel: the case is passed to
                ' Geschäftsfall_löschen and the item is only stamped.
                If gCmdRC = "exit" Then
                    Call PrintLog("MailOut", "---Exit: Benutzerabbruch")
                    GBO.A_BO.Geschäftsfall_löschen(OutlookMail.GFgfnummer, 0)
                    FrmGFAdtl = Nothing
                    GoTo DONOTHING
                End If
                Call PrintLog("MailOut", "GFall " & OutlookMail.GFgfnummer & " | " & OutlookMail.GFbezeichnung)

                ' The values entered by the user replace the defaults. The delete, forward and
                ' reply choices go into shared flags, and CHKmaildelete is the one acted on at
                ' DONOTHING.
                OutlookMail.GFbezeichnung = FrmGFAdtl.GFXbezeichnung 'Allgemeine Mail erkennen, sonst "SB-Auftrag"
                OutlookMail.GFbemerkung = FrmGFAdtl.GFXbemerkung
                OutlookMail.GFdatum = FrmGFAdtl.GFXdatum

                OutlookMail.GFsortierung = "0"

                OutlookMail.GFprojektnr = FrmGFAdtl.GFXprojektnr
                OutlookMail.GFeinheitennr = FrmGFAdtl.GFXeinheitennr
                OutlookMail.GFkategorie = FrmGFAdtl.GFXkategorie
                OutlookMail.GFklasse = FrmGFAdtl.GFXklasse
                OutlookMail.GFmangelId = FrmGFAdtl.GFXmangelid
                OutlookMail.GFmvertragsnr = FrmGFAdtl.GFXmvertragsnr
                OutlookMail.GFvertraulich = FrmGFAdtl.GFXvertraulich
                CHKmaildelete = FrmGFAdtl.GFXmaildelete
                CHKmailforward = FrmGFAdtl.GFXforward
                CHKmailreply = FrmGFAdtl.GFXreply

                ' BillingInformation is rebuilt in the five-field form that the automatic route
                ' parses. FirmaAktuell 1, project 4711, unit "A3", Kategorie "K" and Vertraulich
                ' "0" give "1|4711:A3|K|0|0"; with an empty unit the ":A3" part is left out. The
                ' fourth field is always "0", so no Mangel or Vertrag number is written back.
                If OutlookMail.GFeinheitennr = "" Then
                    .BillingInformation = CStr(FirmaAktuell) & "|" &
                                        OutlookMail.GFprojektnr & "|" &
                                        OutlookMail.GFkategorie & "|" &
                                        "0" & "|" &
                                        OutlookMail.GFvertraulich
                Else
                    .BillingInformation = CStr(FirmaAktuell) & "|" &
                                        OutlookMail.GFprojektnr & ":" & OutlookMail.GFeinheitennr & "|" &
                                        OutlookMail.GFkategorie & "|" &
                                        "0" & "|" &
                                        OutlookMail.GFvertraulich
                End If

                ' Mileage receives the case number. The "|done" stamp added next still makes later
                ' calls for this item exit early.
                .Mileage = OutlookMail.GFgfnummer
            Catch ex As Exception
                MsgBox(ex.ToString(),
                       MsgBoxStyle.Exclamation,
                       "Error: GFALL_DTL ...")
                Call PrintLog("MailOut", "-Except:GFALL-Eingabe - " & ex.ToString)
                GBO.A_BO.Geschäftsfall_löschen(OutlookMail.GFgfnummer, 0)
                GoTo DONOTHING
            End Try

        End With

        '#####

        Try
            'Email als ECF in gFilepath speichern
            If Len(myMailItem.EntryID) > 32 Then
                ' The dialog route repeats the temp-file naming and the RDO property rewrite of
                ' the automatic route.
                myFilename = gUserApplPath & "\temp\" & myMailItem.EntryID.Substring(myMailItem.EntryID.Length - 20) & ".msg"
            Else
                myFilename = gUserApplPath & "\temp\" & myMailItem.EntryID & ".msg"
            End If
            System.IO.Directory.CreateDirectory(gUserApplPath & "\temp")

            ' The stamp is appended after BillingInformation was rebuilt, so the saved .msg
            ' carries the dialog values followed by "|done".
            myMailItem.BillingInformation = myMailItem.BillingInformation & "|done " & Now.ToShortTimeString

            myMailItem.SaveAs(myFilename)

            'Mail-Voralagen
            Dim app, mailR As Object
            app = CreateObject("Redemption.RDOsession")
            mailR = app.GetMessageFromMsgFile(myFilename)
            mailR.Fields("http://schemas.microsoft.com/mapi/proptag/0x0E1F000B") = True
            mailR.Save()
            Try
                System.Runtime.InteropServices.Marshal.ReleaseComObject(mailR)
            Catch ex1 As Exception
            End Try
            Try
                System.Runtime.InteropServices.Marshal.ReleaseComObject(app)
            Catch ex1 As Exception
            End Try
        Catch ex As Exception
            MsgBox(ex.ToString(),
                   MsgBoxStyle.Exclamation,
                   "Error: Save as ...")
            Call PrintLog("MailOut", "-Except:Mail speichern - " & ex.ToString)
            ' Save and copy failures from here on delete the case that was allocated before the
            ' dialog.
            GBO.A_BO.Geschäftsfall_löschen(OutlookMail.GFgfnummer, 0)
            GoTo DONOTHING
        End Try

        'Get Fileinformation from original for MIVILOR
        myFIInfo = New IO.FileInfo(myFilename)           '<======== End Meta

        'Mailbody copy to ECF-File
        Try
            mySTstoreid = GBO.A_BO.GetNewRecordID("ST")

            ' The stored name uses the title as edited in the dialog. Unlike the automatic route,
            ' it is not cut to 100 characters here.
            myStoreFilename = syFunktionen.CreateFileName(0,
                                                          OutlookMail.GFgfnummer,
                                                          mySTstoreid,
                                                          "GF",
                                                          OutlookMail.GFbezeichnung) &
                                                          ".msg"
            myTargetFilename = gFilePath & myStoreFilename
            FileCopy(myFilename, myTargetFilename)
        Catch ex As Exception
            MsgBox(ex.ToString(),
                   MsgBoxStyle.Exclamation,
                   "Error: Filecopy ...")
            Call PrintLog("MailOut", "-Except:Mailfile Copy - " & ex.ToString)
            myFIInfo = Nothing
            GBO.A_BO.Geschäftsfall_löschen(OutlookMail.GFgfnummer, 0)
            GoTo DONOTHING
        End Try

        Try
            'Mail schreiben
            myMIVILOR.STstoreid = mySTstoreid
            myMIVILOR.SThnr = 1
            ' STtitel uses the mail subject, while the file name above used the dialog title.
            myMIVILOR.STtitel = Left(myMailItem.Subject, 100)
            myMIVILOR.STdatum = Now()
            myMIVILOR.STfileorig = myFilename
            myMIVILOR.STfilename = myStoreFilename
            myMIVILOR.STfilesize = myFIInfo.Length
            myMIVILOR.STfiletype = myFIInfo.Extension.Substring(1, Len(myFIInfo.Extension) - 1)

            'Mailfile speichern
            If Not myMIVILOR.Insert_MIVILOR(myMIVILOR) Then
                Call PrintLog("MailOut", "-Error bei Insert_MIVILOR")
                GBO.A_BO.Geschäftsfall_löschen(OutlookMail.GFgfnummer, 0)
                GoTo DONOTHING
            End If
        Catch ex As Exception
            MsgBox(ex.ToString(),
                   MsgBoxStyle.Exclamation,
                   "Error: write miviLor ...")
            Call PrintLog("MailOut", "-Except:Writing MIVILOR - " & ex.ToString)
            GBO.A_BO.Geschäftsfall_löschen(OutlookMail.GFgfnummer, 0)
            GoTo DONOTHING
        End Try

        'Write GeschaeftsfallDaten als 00-Kopieverteiler
        OutlookMail.GFfiletype = myMIVILOR.STfiletype
        ' Route marker "E" here versus "D" on the automatic route. The other case fields were
        ' already set from the dialog.
        OutlookMail.GFAart = "E"
        OutlookMail.GFAvorlage = myFilename
        OutlookMail.GFAjournal = -1
        OutlookMail.GFAstoreid = mySTstoreid
        Try
            ' If the insert returns False, only the distribution rows for this number are removed
            ' with Delete_ALL, using the condition "GFVgfnummer = n". An exception instead calls
            ' Geschäftsfall_löschen and then falls through to DONOTHING.
            If Not OutlookMail.Insert_GFALL(OutlookMail) Then        'GeschaeftsfallView > GFhnr=0
                Call PrintLog("MailOut", "-Error bei Insert_GFALL")
                GBO.A_BO.Delete_ALL("GFALL_VTL", "GFVgfnummer = " & OutlookMail.GFgfnummer)
                GoTo DONOTHING
            End If
        Catch ex As Exception
            MsgBox(ex.ToString(),
                   MsgBoxStyle.Exclamation,
                   "Error: write GFALL ...")
            Call PrintLog("MailOut", "-Except:Writing GFALL - " & ex.ToString)
            GBO.A_BO.Geschäftsfall_löschen(OutlookMail.GFgfnummer, 0)
        End Try

' Reached after successful filing and after most failures, but not from PelvetorKontakte jumps.
DONOTHING:
        '#####
        'Aktion tills after save
        '#####
        Try
            ' Stamping is repeated for every route that arrives here, including failures before
            ' any save, so later calls skip the item. Item and myMailItem refer to the same
            ' object, and a failing Save is ignored.
            myMailItem.BillingInformation = Item.BillingInformation & "|done " & Now.ToShortTimeString
            myMailItem.Save()
        Catch ex As Exception
            'Kann passieren bei Abbruch, weil Geschäftsfall_6NR nicht vorhanden oder verkehrt ist !
        End Try

        Try
            Trace.WriteLine("DEL/MOV:" & gMailDelMov & " | " & CHKreceiver & " | " & CHKmaildelete & " | Folder:" & Move2FolderId)
            ' Deletion takes priority. Moving is considered only when the dialog did not ask for
            ' deletion and a target folder id is set.
            If CHKmaildelete Then
                myMailItem.Delete()
            Else
                If Move2FolderId <> "" Then
                    ' And binds tighter than Or, so this reads as two grouped alternatives: "A"
                    ' moves in both cases, "J" only when CHKreceiver is False, and "B" only when
                    ' it is True. On the automatic route CHKreceiver keeps its default False, so
                    ' "J" and "A" move there.
                    If (gMailDelMov = "J" Or gMailDelMov = "A") And Not CHKreceiver Or
                        (gMailDelMov = "B" Or gMailDelMov = "A") And CHKreceiver Then

                        myMailItem.Move(Move2Folder)

                    End If
                End If
            End If
        Catch ex As Exception
            'Norm
        End Try

PelvetorKontakte:
        ' Final cleanup, shared by the stamping path and the unstamped jumps: the temp .msg is
        ' deleted, the item reference is dropped, and the database connection is closed under the
        ' "MailOut" tag.
        syFunktionen.FileDelete(myFilename)
        myMailItem = Nothing
        ClosePelvetorDB("MailOut")
        Call PrintLog("MailOut", "Ende")

    End Sub


End Class
