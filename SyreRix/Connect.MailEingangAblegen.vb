' Files one Outlook mail, report or appointment as a new GFALL record and stores a copy of the
' item as a .msg file. Pelvetor_store works in a fixed order: it resolves the party's address,
' lets the user pick a party, draws a new GF number and writes GFALL_VTL rows, then shows the
' detail dialog and saves and copies the .msg file. After that it writes the MIVILOR and GFALL
' records and finally queues or sends follow-up mail. Any failure once the GF number exists calls
' A_BO.Geschäftsfall_löschen with that number and jumps to exitsub, which deletes the temporary
' file. The method reads and writes class fields that persist between calls: xProjektnr, xxADsube,
' the chkMail flags, Move2FolderId, the ItemDelete and ItemMove queues, and syKonstanten.gCmdRC.
Imports Extensibility
Imports System.Windows.Forms
Imports System.Text.RegularExpressions

Imports Outlook = Microsoft.Office.Interop.Outlook
Imports VELLENIA
Imports GBO

Imports ValneRex

Partial Public Class Connect
    Implements Extensibility.IDTExtensibility2


    ''' <summary>
    ''' Takes the item late-bound and returns Cancel. Cancel is True when the user stops or a write
    ''' fails after party selection, and False on success. Contacts and unhandled classes leave
    ''' through Exit Function, so they skip exitsub and return False.
    ''' </summary>
    Private Function Pelvetor_store(OutlookItem) As Boolean
        Dim Cancel As Boolean = False
        Dim MailOut As Boolean
        ' chkMaildelete is a class field that the dialog sets later. Resetting it here keeps one
        ' call's choice from carrying into the next.
        chkMaildelete = False

        Dim Item_MAIL As Outlook.MailItem
        Dim Item_REPT As Outlook.ReportItem
        Dim Item_MEET As Outlook.AppointmentItem
        Dim Item_CONT As Outlook.ContactItem
        Dim StoreMailBody As String

        Dim Mailadresse, MailName As String

        Dim SavedMsgFile As String
        Dim SavedFilepath As String
        Dim mySTName As String
        Dim mySTID As Long

        ' The item's class is held as text and compared to the enum values by implicit conversion,
        ' both in this Select and in the later ones.
        Dim lFunktionsID As String = OutlookItem.Class

        ' Reports and appointments are copied into a fresh mail item, so the rest of the method
        ' can read Subject and Recipients from Item_MAIL in every case.
        Select Case lFunktionsID
            Case Outlook.OlObjectClass.olContact
                Item_CONT = applicationObject.ActiveExplorer.Selection(1)

                Kontakt_speichern(OutlookItem)
                Exit Function
            Case Outlook.OlObjectClass.olMail
                Try
                    Item_MAIL = OutlookItem
                Catch ex As Exception
                    MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Mail-Select ...")
                    PrintLog("MailIn", "-Except:Mail-Select - " & ex.ToString)
                    ' Failing to read the item itself goes to exitsub with Cancel still False.
                    GoTo exitsub
                End Try
                PrintLog("MailIn", "Subject: " & Item_MAIL.Subject)
                PrintLog("MailIn", "AdrSend: " & Item_MAIL.SenderEmailAddress)
                PrintLog("MailIn", "NamSend: " & Item_MAIL.SenderName)
                Try
                    ' A mail with no recipients makes Item(1) throw, and that is only logged.
                    PrintLog("MailIn", "AdrRecv: " & Item_MAIL.Recipients.Item(1).Address)
                    PrintLog("MailIn", "NamRecv: " & Item_MAIL.Recipients.Item(1).Name)
                Catch ex As Exception
                    PrintLog("MailIn", "AdrRecv:  undisclosed recipients")
                End Try

            Case Outlook.OlObjectClass.olReport
                Try
                    Item_MAIL = applicationObject.CreateItem(Outlook.OlItemType.olMailItem)
                    Item_REPT = OutlookItem
                    Item_MAIL.Subject = Item_REPT.Subject
                    Item_MAIL.Body = Item_REPT.Body
                    PrintLog("Report", "Subject: " & Item_REPT.Subject)
                Catch ex As Exception
                    MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Report-Select ...")
                    PrintLog("MailIn", "-Except:Report-Select - " & ex.ToString)
                    GoTo exitsub
                End Try

            Case Outlook.OlObjectClass.olAppointment
                Try
                    Item_MAIL = applicationObject.CreateItem(Outlook.OlItemType.olMailItem)
                    Item_MEET = OutlookItem
                    Item_MAIL.Subject = Item_MEET.Subject
                    Item_MAIL.Body = Item_MEET.Body
                    PrintLog("Apptmt", "Subject: " & Item_MEET.Subject)
                Catch ex As Exception
                    MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Appointment-Select ...")
                    PrintLog("MailIn", "-Except:Appointment-Select - " & ex.ToString)
                    GoTo exitsub
                End Try

            Case Else
                PrintLog("MailIn", "Flagitemtype = " & lFunktionsID.ToString)
                Exit Function

        End Select

        ' Only real mail gets an address and name. Reports and appointments pass two empty strings
        ' to the address search.
        If lFunktionsID = Outlook.OlObjectClass.olMail Then
            ' GetMailType returning "IN" means incoming, and any other value is treated as
            ' outgoing. That direction picks the sender or the first recipient as the primary
            ' party, and it later changes the template number, the move rule and the recipient
            ' skip.
            If GetMailType(Item_MAIL) = "IN" Then

                MailOut = False
                PrintLog("MailIn", "Emailtype = " & Item_MAIL.SenderEmailType.ToUpper)
                ' For "EX" senders the SMTP address is read through a Redemption SafeMailItem. If
                ' that throws, the raw SenderEmailAddress is used instead.
                If Item_MAIL.SenderEmailType.ToUpper = "EX" Then
                    Try
                        Dim xMAIL As Object
                        xMAIL = CreateObject("Redemption.SafeMailItem")
                        xMAIL.Item = Item_MAIL
                        Mailadresse = xMAIL.Sender.SMTPAddress
                        xMAIL = Nothing
                    Catch ex As Exception
                        PrintLog("MailIn", "Error resolving EX:" & ex.ToString)
                        Mailadresse = Item_MAIL.SenderEmailAddress
                    End Try
                Else
                    Mailadresse = Item_MAIL.SenderEmailAddress
                End If

                MailName = Item_MAIL.SenderName
                PrintLog("MailIn", "Adresse = " & Mailadresse)
            Else

                MailOut = True
                PrintLog("MailOut", "Emailtype = " & Item_MAIL.SenderEmailType.ToUpper)
                ' Outgoing mail uses only the first recipient. For an "EX" entry it reads field
                ' &H39FE001E through Redemption, and if that fails it falls back to
                ' Recipient.Address.
                If Item_MAIL.Recipients.Item(1).AddressEntry.Type = "EX" Then
                    Try
                        Dim xMAIL As Object
                        xMAIL = CreateObject("Redemption.SafeMailItem")
                        xMAIL.Item = Item_MAIL
                        Mailadresse = xMAIL.Recipients.Item(1).Fields(&H39FE001E)
                        xMAIL = Nothing
                    Catch ex As Exception
                        PrintLog("MailIn", "Error resolving EX:" & ex.ToString)
                        Mailadresse = Item_MAIL.Recipients.Item(1).Address
                    End Try
                Else
                    Mailadresse = Item_MAIL.Recipients.Item(1).Address
                End If

                MailName = Item_MAIL.Recipients.Item(1).Name
                PrintLog("MailOut", "Adresse = " & Mailadresse)
            End If
        Else
            Mailadresse = ""
            MailName = ""
        End If

        ' Constructing Adresse_SEL_ADemail_show produces the selection. ErgADadnr = 0 means no
        ' party was chosen, so nothing has been written yet and the method just returns True.
        Dim myADsuche As Adresse_SEL_ADemail_show
        myADsuche = New Adresse_SEL_ADemail_show(Mailadresse, MailName)

        If myADsuche.ErgADadnr = 0 Then
            PrintLog("MailIn", "---Exit: Keine Adresse ausgewählt")
            Cancel = True
            GoTo exitsub
        Else
            ' xxADsube is kept at class level and passed on to GFALL_DTL_show below.
            xxADsube = myADsuche.ErgADsube
        End If

        Dim myGFALL As GFALL = New GFALL
        Dim myGFVTL As GFALL_VTL = New GFALL_VTL
        Try
            ' This draws the GF number. From here on every error path calls
            ' A_BO.Geschäftsfall_löschen with it before leaving.
            myGFALL.GFgfnummer = A_BO.GetNewRecordID("GF")
            ' xProjektnr holds the project from the previous call's dialog (set near the end of
            ' this block), so a new record starts in that project.
            myGFALL.GFprojektnr = xProjektnr
            Try
                myGFVTL.GFVgfnummer = myGFALL.GFgfnummer
                myGFVTL.GFVadnr = myADsuche.ErgADadnr
                myGFVTL.GFVsort = ADRESSE.GetF_ADsube(myADsuche.ErgADadnr)            ' 011020
                myGFVTL.GFVzuskennz = "P"
                myGFVTL.GFVkopie = 0
                PrintLog("MailIn", "Name   : " & myGFVTL.GFVsort)

                ' This first GFALL_VTL row is for the chosen party. If it is not written, the
                ' record is abandoned.
                If myGFVTL.Insert_GFALL_VTL_nocheck(myGFVTL) = False Then
                    PrintLog("MailIn", "-Error bei Insert_GFALL_VTL (insert 1.Record)")
                    A_BO.Geschäftsfall_löschen(myGFALL.GFgfnummer)
                    Cancel = True
                    GoTo exitsub
                End If
                Call Kopieverteiler_schreiben(myGFVTL)

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write GFALL_VTL ...")
                PrintLog("MailIn", "-Except:Writing GFALL_VTL (1) - " & ex.ToString)
                A_BO.Geschäftsfall_löschen(myGFALL.GFgfnummer)
                Cancel = True            ' 260620
                GoTo exitsub
            End Try

            ' 180817
            Try
                ' myGFVTL is reused for every recipient, so each field it writes is set again on
                ' each pass.
                Dim i As Integer
                ' The loop only runs with two or more recipients. For outgoing mail a recipient
                ' whose address is the chosen primary party is skipped, since it is already written.
                If Item_MAIL.Recipients.Count > 1 Then
                    PrintLog("MailIn", "Anzahl Empfänger = " & Item_MAIL.Recipients.Count)
                    For i = 1 To Item_MAIL.Recipients.Count
                        PrintLog("MailIn", "Recv " & Format(i, "00") & ": " & Item_MAIL.Recipients.Item(i).Address)
                        PrintLog("MailIn", "Name " & Format(i, "00") & ": " & Item_MAIL.Recipients.Item(i).Name)
                        Dim xeMail As String
                        Dim xName As String
                        xeMail = Item_MAIL.Recipients.Item(i).Address   'E-Mail-Adresse
                        xName = Item_MAIL.Recipients.Item(i).Name       'Empf-Name
                        If Left(xeMail, 1) = "'" Then
                            xeMail = xeMail.Substring(1, xeMail.Length - 2)
                        End If
                        If Len(xName) > 0 Then
                            xName = xName.Replace("'", "")
                        End If
                        myGFVTL.GFVgfnummer = myGFALL.GFgfnummer
                        ' GetF_ADadnr returns 0 when nothing matches. In that case the lookup is
                        ' tried once more, using the value of field &H39FE001E read through
                        ' Redemption with its quotes removed.
                        myGFVTL.GFVadnr = ADRESSE.GetF_ADadnr(xeMail, xName)
                        If myGFVTL.GFVadnr = 0 Then
                            Trace.WriteLine("nicht gefunden: " & xeMail)
                            Try
                                Dim xMAIL As Object
                                xMAIL = CreateObject("Redemption.SafeMailItem")
                                xMAIL.Item = Item_MAIL
                                Try
                                    Trace.WriteLine("MAIL: " & xMAIL.Recipients.Item(i).Fields(&H39FE001E))
                                    xeMail = xMAIL.Recipients.Item(i).Fields(&H39FE001E)
                                    If Len(xeMail) > 0 Then
                                        xeMail = xeMail.Replace("'", "")
                                    End If
                                    myGFVTL.GFVadnr = ADRESSE.GetF_ADadnr(xeMail, xName)
                                Catch ex As Exception
                                    Trace.WriteLine("Fehler bei Zugriff auf &H39FE001E :" & ex.ToString)
                                End Try
                                xMAIL = Nothing
                            Catch ex As Exception
                                PrintLog("MailOut", "* Error resolving EX:" & ex.ToString)
                            End Try
                        End If
                        ' xeMail may now hold the Redemption value, so the log shows the address
                        ' that was actually looked up.
                        PrintLog("MailIn", "Adresse: " & xeMail & " | Name: " & xName)
                        'For gefundene Adress
                        If myGFVTL.GFVadnr <> 0 And Not (MailOut And myGFVTL.GFVadnr = myADsuche.ErgADadnr) Then             '  211220
                            myGFVTL.GFVsort = ADRESSE.GetF_ADsube(myGFVTL.GFVadnr)
                            myGFVTL.GFVzuskennz = "P"
                            myGFVTL.GFVkopie = 0
                            PrintLog("MailIn", "Name " & Format(i, "00") & ": " & myGFVTL.GFVsort)
                            If myGFVTL.Insert_GFALL_VTL_nocheck(myGFVTL) = False Then
                                PrintLog("MailIn", "-Error bei Insert_GFALL_VTL (insert weitere)")
                                A_BO.Geschäftsfall_löschen(myGFALL.GFgfnummer)
                                Cancel = True
                                GoTo exitsub
                            End If
                            Call Kopieverteiler_schreiben(myGFVTL)
                        End If
                    Next
                End If
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write GFALL_VTL (2) ...")
                PrintLog("MailIn", "-Except:Writing GFALL_VTL (2) - " & ex.ToString)
                A_BO.Geschäftsfall_löschen(myGFALL.GFgfnummer)
                Cancel = True            ' 260620
                GoTo exitsub
            End Try
            Trace.WriteLine("MailIn" & vbTab & "... GFALL_VTL fertig geschrieben")
            myGFVTL = Nothing

            Trace.WriteLine("MailIn" & vbTab & "... Body aufbereiten")
            ' The title is the subject, cut to 100 characters and with leading spaces removed.
            myGFALL.GFbezeichnung = LTrim(Left(Item_MAIL.Subject, 100))
            ' Version is compared as a string here. An empty subject then falls back to
            ' TaskSubject, also cut to 100 characters.
            If applicationObject.Version > "12" And myGFALL.GFbezeichnung = "" Then
                If Len(Item_MAIL.TaskSubject) > 0 Then
                    myGFALL.GFbezeichnung = LTrim(Left(Item_MAIL.TaskSubject, 100))
                End If
            End If

            ' This is only a default. Each of the three cases that reach this point replaces it
            ' with the item's own time.
            myGFALL.GFdatum = DateTime.Now

            Select Case lFunktionsID
                Case Outlook.OlObjectClass.olMail
                    myGFALL.GFbemerkung = Extract_Bodytext(Item_MAIL)
                    myGFALL.GFdatum = Item_MAIL.ReceivedTime
                    ' Template numbers are -2 for incoming mail and reports, -3 for outgoing mail
                    ' and -4 for appointments. GFvbez follows the same split.
                    myGFALL.GFgfvorlagenr = -2

                    myGFALL.GFvbez = "eMail"

                    If MailOut Then
                        myGFALL.GFgfvorlagenr = -3
                        myGFALL.GFvbez = "eMail Out"
                    End If

                Case Outlook.OlObjectClass.olReport
                    ' Reports keep their original body and creation time, read from the report
                    ' item and not from the mail copy.
                    myGFALL.GFbemerkung = Item_REPT.Body
                    myGFALL.GFdatum = Item_REPT.CreationTime
                    myGFALL.GFgfvorlagenr = -2
                    myGFALL.GFvbez = "eMail"            '19.06.07

                Case Outlook.OlObjectClass.olAppointment        ' 011020
                    myGFALL.GFbemerkung = Extract_Bodytext(Item_MEET)
                    myGFALL.GFdatum = Item_MEET.Start
                    myGFALL.GFgfvorlagenr = -4
                    myGFALL.GFvbez = "Termin"

            End Select

            myGFALL.GFsortierung = "0"
            myGFALL.GFkategorie = "0"
            myGFALL.GFklasse = "0"

            ' The proposed values go to GFALL_DTL_show. Its outcome is read back from
            ' syKonstanten.gCmdRC and from the GFX properties below.
            Dim mySHOW As GFALL_DTL_show = New GFALL_DTL_show(lFunktionsID, myGFALL.GFgfnummer, myGFALL.GFbezeichnung, myGFALL.GFbemerkung, myGFALL.GFdatum, myGFALL.GFprojektnr, myGFALL.GFkategorie, Move2FolderId, MailOut, xxADsube)

            ' An empty result counts as a cancel, the same as "exit".
            If syKonstanten.gCmdRC = "exit" Or syKonstanten.gCmdRC = "" Then
                PrintLog("MailIn", "---Exit: Benutzerabbruch")
                A_BO.Geschäftsfall_löschen(myGFALL.GFgfnummer)
                mySHOW = Nothing
                Cancel = True
                GoTo exitsub
            End If

            PrintLog("MailIn", "GFall " & myGFALL.GFgfnummer & " | " & myGFALL.GFbezeichnung)

            ' The dialog's values replace the proposal. Because xProjektnr is updated too, the
            ' next call defaults to this project.
            xProjektnr = mySHOW.GFXprojektnr
            myGFALL.GFbezeichnung = mySHOW.GFXbezeichnung
            myGFALL.GFbemerkung = mySHOW.GFXbemerkung
            myGFALL.GFdatum = mySHOW.GFXdatum
            myGFALL.GFsortierung = "0"
            myGFALL.GFprojektnr = mySHOW.GFXprojektnr      ' 110101
            myGFALL.GFeinheitennr = mySHOW.GFXeinheitennr          ' 221202
            myGFALL.GFkategorie = mySHOW.GFXkategorie
            myGFALL.GFklasse = mySHOW.GFXklasse                    '190517
            myGFALL.GFmangelId = mySHOW.GFXmangelid
            myGFALL.GFmvertragsnr = mySHOW.GFXmvertragsnr       ' 100715
            myGFALL.GFvertraulich = mySHOW.GFXvertraulich       ' 240715
            ' These three class flags drive the delete, forward and reply steps after the records
            ' are written.
            chkMaildelete = mySHOW.GFXmaildelete           ' 240915
            chkMailforward = mySHOW.GFXforward             ' 110116
            chkMailreply = mySHOW.GFXreply                  ' 150419

            If lFunktionsID = Outlook.OlObjectClass.olAppointment Then  ' 011020
                ' The appointment is tagged with "*", FirmaAktuell, "|" and the GF number, then
                ' saved. With FirmaAktuell "X" and number 4711 this gives "*X|4711".
                Item_MEET.BillingInformation = "*" & FirmaAktuell & "|" & myGFALL.GFgfnummer

                Item_MEET.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: GFALL_DTL ...")
            PrintLog("MailIn", "-Except:GFALL-Eingabe - " & ex.ToString)
            A_BO.Geschäftsfall_löschen(myGFALL.GFgfnummer)
            Cancel = True            ' 260620
            GoTo exitsub
        End Try


        Dim mySTORE As New MIVILOR
        Try

            ' Long EntryIDs are cut for the file name. For example, a 48-character ID keeps only
            ' its last 20 characters, giving temp\<20 chars>.msg.
            If Len(Item_MAIL.EntryID) > 32 Then
                SavedMsgFile = syKonstanten.gUserApplPath & "\temp\" & (Right(Item_MAIL.EntryID, 20)) & ".msg"
            Else
                SavedMsgFile = syKonstanten.gUserApplPath & "\temp\" & Item_MAIL.EntryID & ".msg"
            End If
            ' CreateDirectory does nothing if the temp folder already exists.
            System.IO.Directory.CreateDirectory(syKonstanten.gUserApplPath & "\temp")

            Select Case lFunktionsID
                Case Outlook.OlObjectClass.olMail
                    Item_MAIL.SaveAs(SavedMsgFile)

                Case Outlook.OlObjectClass.olReport
                    ' Reports and appointments are saved from their original items, not from the
                    ' mail copy.
                    Item_REPT.SaveAs(SavedMsgFile)      ' 260620 vorher Saveas MSG

                Case Outlook.OlObjectClass.olAppointment
                    Item_MEET.SaveAs(SavedMsgFile)
            End Select

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Save as ...")
            PrintLog("MailIn", "-Except:Mail speichern - " & ex.ToString)
            A_BO.Geschäftsfall_löschen(myGFALL.GFgfnummer)
            Cancel = True            ' 260620
            GoTo exitsub
        End Try

        Dim MSGfile As New System.IO.FileInfo(SavedMsgFile)

        Try                                            ' 150222
            Dim xBez As String = myGFALL.GFbezeichnung
            ' Newlines and every character that is neither a word character nor whitespace are
            ' removed. For example, "Re: Offer #5" becomes "Re Offer 5".
            xBez = System.Text.RegularExpressions.Regex.Replace(xBez, "\n|[^\w\d\s]", "", RegexOptions.IgnoreCase)
            ' This store ID is shared by the file name, the MIVILOR record and GFAstoreid.
            mySTID = A_BO.GetNewRecordID("ST")
            mySTName = CreateFileName(0, myGFALL.GFgfnummer, mySTID, "GF", xBez) & ".msg"      ' 290620
            SavedFilepath = syKonstanten.gFilePath & mySTName
            Trace.WriteLine("SavedMsgFile=" & SavedMsgFile)
            Trace.WriteLine("DocAblage=" & SavedFilepath)
            ' The temp file stays in place after the copy. exitsub deletes it later.
            FileCopy(SavedMsgFile, SavedFilepath)

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Filecopy ...")
            PrintLog("MailIn", "-Except:Mailfile Copy - " & ex.ToString)
            MSGfile = Nothing
            A_BO.Geschäftsfall_löschen(myGFALL.GFgfnummer)
            Cancel = True            ' 260620
            GoTo exitsub
        End Try

        Try
            mySTORE.STstoreid = mySTID
            mySTORE.SThnr = 1
            mySTORE.STtitel = Left(Item_MAIL.Subject, 100)
            ' The subject is cut to 100 characters, and the record title falls back to the final
            ' GFALL title when the subject is empty.
            If mySTORE.STtitel = "" Then mySTORE.STtitel = myGFALL.GFbezeichnung
            mySTORE.STdatum = Now
            mySTORE.STfileorig = SavedMsgFile
            mySTORE.STfilename = mySTName
            mySTORE.STfilesize = MSGfile.Length
            ' This strips the leading dot from the extension, so ".msg" becomes Substring(1, 3) =
            ' "msg".
            mySTORE.STfiletype = MSGfile.Extension.Substring(1, Len(MSGfile.Extension) - 1)
            If mySTORE.Insert_MIVILOR(mySTORE) = False Then
                PrintLog("MailIn", "-Error bei Insert_MIVILOR")
                A_BO.Geschäftsfall_löschen(myGFALL.GFgfnummer)
                Cancel = True            ' 260620
                GoTo exitsub
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write miviLor ...")
            PrintLog("MailIn", "-Except:Writing MIVILOR - " & ex.ToString)
            A_BO.Geschäftsfall_löschen(myGFALL.GFgfnummer)
            Cancel = True            ' 260620
            GoTo exitsub
        End Try

        ' The GFALL row is written last, after its GFALL_VTL rows and the MIVILOR record, and it
        ' carries their shared file type and store ID.
        myGFALL.GFfiletype = mySTORE.STfiletype   ' 070619

        myGFALL.GFAart = "E"                   ' 080720
        ' GFAvorlage keeps the temp path, even though that file is deleted at exitsub.
        myGFALL.GFAvorlage = SavedMsgFile      ' 080720
        myGFALL.GFAjournal = -1                ' 080720 270321
        myGFALL.GFAstoreid = mySTID            ' 080720

        Try
            If myGFALL.Insert_GFALL(myGFALL) = False Then
                PrintLog("MailIn", "-Error bei Insert_GFALL")
                A_BO.Geschäftsfall_löschen(myGFALL.GFgfnummer)
                Cancel = True            ' 260620
                GoTo exitsub
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write GFALL ...")
            PrintLog("MailIn", "-Except:Writing GFALL - " & ex.ToString)
            A_BO.Geschäftsfall_löschen(myGFALL.GFgfnummer)
            Cancel = True            ' 260620
            GoTo exitsub
        End Try

        ' 080515 Mail löschen/moven / forward / reply
        '030317 Bei AusgangsMail löschen bzw. new
        Try
            ' Errors in this block are caught and ignored, so the filing result is unaffected.
            Trace.WriteLine("DEL/MOV:" & syKonstanten.gMailDelMov & " | " & MailOut & " | " & chkMaildelete & " | Folder:" & Move2FolderId)
            If lFunktionsID = Outlook.OlObjectClass.olMail Then
                ' Deletion is queued for both directions and takes precedence over moving. Items
                ' are only enqueued here, not removed.
                If chkMaildelete Then                           'löschen
                    Call ItemDelete.Enqueue(Item_MAIL)
                Else                                            'move or new
                    If Move2FolderId <> "" Then
                        ' gMailDelMov decides moves when Move2FolderId is set: "A" moves both
                        ' directions, "J" only incoming and "B" only outgoing. Any other value
                        ' moves nothing.
                        If (syKonstanten.gMailDelMov = "J" Or syKonstanten.gMailDelMov = "A") And MailOut = False Then
                            Call ItemMove.Enqueue(Item_MAIL)

                        End If
                        If (syKonstanten.gMailDelMov = "B" Or syKonstanten.gMailDelMov = "A") And MailOut = True Then
                            Call ItemMove.Enqueue(Item_MAIL)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try

        ' 110116  mail forward
        'Mail-Forward und Replay
        Try
            If lFunktionsID = Outlook.OlObjectClass.olMail Then
                If chkMailforward Or chkMailreply Then
                    Dim xADRESSEN As New ArrayList
                    ' For a reply, the party list starts with the originally chosen party.
                    If chkMailreply Then xADRESSEN.Add(myADsuche.ErgADadnr)     ' 080419 Reply an Orig-Sender
                    Dim xADOKUS As New ArrayList
                    ' The new MIVILOR record is handed to the mail form in its document list.
                    xADOKUS.Add(mySTORE)        ' 180618
                    Dim myMAILJETZT As FormWindow
                    myMAILJETZT = New ValneRex.FormWindow
                    Dim myMAILVERSAND As eMailversand
                    myMAILVERSAND = New ValneRex.eMailversand
                    myMAILJETZT.BringToFront()
                    myMAILVERSAND.eMailversand_show(Me, Nothing, chkMailforward, chkMailreply, myGFALL.GFprojektnr, xADRESSEN, Nothing, xADOKUS, myGFALL.GFbezeichnung, "", myGFALL.GFmangelId, myGFALL.GFvertraulich, myGFALL.GFkategorie, myGFALL.GFklasse, myGFALL.GFeinheitennr)
                    myMAILJETZT.Controls.Add(myMAILVERSAND)
                    myMAILJETZT.Text = "   Mailversand"
                    myMAILJETZT.BringToFront()
                    ' ShowDialog blocks until the user closes the form. The form's result is then
                    ' read from syKonstanten.gCmdRC.
                    myMAILJETZT.ShowDialog()
                    myMAILVERSAND.Dispose()
                    myMAILJETZT.Dispose()
                    GC.WaitForPendingFinalizers()
                    GC.Collect()
                    If syKonstanten.gCmdRC = "ok" Then
                        ' If both flags are set, two mails go out: a forward with "WG:" and a
                        ' reply with "AW:".
                        If chkMailforward Then Call SendEmail(myMAILVERSAND.lProjektnr, myMAILVERSAND.lKategorie, myMAILVERSAND.lTO, myMAILVERSAND.lCC, myMAILVERSAND.lBCC, myMAILVERSAND.lSubject, myMAILVERSAND.lBody, myMAILVERSAND.lATT, myMAILVERSAND.lMangelId, myMAILVERSAND.ForwardMail, myMAILVERSAND.lVertraulich, "WG:", myMAILVERSAND.lKOP, True, myMAILVERSAND.lKlasse, Item_MAIL, myMAILVERSAND.lEinheitennr)
                        If chkMailreply Then Call SendEmail(myMAILVERSAND.lProjektnr, myMAILVERSAND.lKategorie, myMAILVERSAND.lTO, myMAILVERSAND.lCC, myMAILVERSAND.lBCC, myMAILVERSAND.lSubject, myMAILVERSAND.lBody, myMAILVERSAND.lATT, myMAILVERSAND.lMangelId, myMAILVERSAND.ForwardMail, myMAILVERSAND.lVertraulich, "AW:", myMAILVERSAND.lKOP, True, myMAILVERSAND.lKlasse, Item_MAIL, myMAILVERSAND.lEinheitennr)
                    End If
                    myMAILVERSAND = Nothing
                    myMAILJETZT = Nothing
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Mail Forward")
            PrintLog("MailIn", "-Except:MailForward - " & ex.ToString)
        End Try


        Try
            ' A pending gMangelMailTo sends one mail with an empty attachment list. The field is
            ' then cleared, so later calls do not send it again.
            If syKonstanten.gMangelMailTo <> "" Then
                Dim xATT As New ArrayList
                Call SendEmail(0, 0, syKonstanten.gMangelMailTo, "", "", syKonstanten.gMangelMailSubject, syKonstanten.gMangelMailBody, xATT, 0, "", "N", "", "", False, "0", Nothing, "")
                syKonstanten.gMangelMailTo = ""
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Sendmail (Mangel)")
            PrintLog("MailIn", "-Except:Sendmail (Mangel) - " & ex.ToString)
        End Try

' Every path after the first Select reaches this point, whether it succeeded or failed. Each
' release is wrapped so one error cannot skip the file delete.
exitsub:
        Try
            Try
                myGFVTL = Nothing
            Catch ex As Exception
            End Try
            Try
                myGFALL = Nothing
            Catch ex As Exception
            End Try
            Try
                mySTORE = Nothing
            Catch ex As Exception
            End Try
            Item_MAIL = Nothing
            Item_REPT = Nothing     ' 080715
            Item_MEET = Nothing
            ' SavedMsgFile is passed to FileDelete. The outer Try stops any error here from
            ' reaching the caller.
            FileDelete(SavedMsgFile)
        Catch ex As Exception
        End Try

        Return Cancel
    End Function

End Class
