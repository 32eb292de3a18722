' Files an Outlook mail, delivery report or appointment as a business case (GFALL), while contacts
' go to Kontakt_speichern instead. For a mail, the counterpart address is resolved first: the
' sender for incoming mail, the first recipient for outgoing mail. The user then picks an address,
' a case number is allocated, and distribution rows (GFALL_VTL) are written for that address and
' any further recipients. The case detail dialog follows, and the item is saved as a .msg file,
' copied into the document store, and recorded as a MIVILOR row and then as the GFALL row.
' Class-level fields carry state across calls (xProjektnr, xxADsube, CHKmaildelete,
' CHKmailforward, CHKmailreply, gCmdRC, Move2FolderId), and the ItemDelete and ItemMove queues
' receive the mail for later handling. Once a case number exists, every failure deletes it with
' Geschäftsfall_löschen and jumps to the shared exit label.
Imports System.IO
Imports Outlook = Microsoft.Office.Interop.Outlook

Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GBO
Imports ValneRex

Partial Public NotInheritable Class PelvetorAddIn
    Inherits Microsoft.Office.Tools.Outlook.OutlookAddInBase

    ''' <summary>
    ''' Returns True when the process is abandoned after address selection: no address chosen, user
    ''' cancel, or any error from then on. Returns False when the run completes, for contacts, for
    ''' unsupported item classes, and when casting or wrapping the item fails.
    ''' </summary>
    Private Function Pelvetor_store(OutlookItem As Object) As Boolean
        Dim bRC As Boolean = False
        Dim emailCurrentAdress As String
        Dim emailCurrentName As String
        Dim emailMail As Outlook.MailItem
        Dim emailCalendar As Outlook.AppointmentItem
        Dim emailReport As Outlook.ReportItem
        Dim emailType As String
        Dim filename As String
        ' True for outgoing mail. It chooses the template, excludes the chosen address from the
        ' extra recipient rows, picks the move rule and is handed to the detail dialog.
        Dim CHKmailOut As Boolean
        Dim storeId As Long
        Dim storeFilename As String

        ' Reset so a delete choice from an earlier call cannot carry over. It is set again from
        ' the detail dialog further down.
        CHKmaildelete = False
        ' The numeric Class value is held as a string, so each comparison with an OlObjectClass
        ' value converts between the two (43 mail, 46 report, 26 appointment).
        emailType = OutlookItem.Class

        Select Case emailType
            ' --------------------------------------Detect emailType-----------------------------------
            Case Outlook.OlObjectClass.olContact 'Contact 40
                Dim contact As Outlook.ContactItem = applicationObject.ActiveExplorer().Selection(1)
                ' Contacts leave through Exit Function, so the exit block is not run and the
                ' function returns False.
                Kontakt_speichern(OutlookItem)
                Exit Function

            ' --------------------------------------Select emailType-----------------------------------
            Case Outlook.OlObjectClass.olMail 'Mail 43
                Try
                    ' The late-bound assignment casts to MailItem. A failure is reported and leads
                    ' to the exit block with bRC still False.
                    emailMail = OutlookItem
                Catch ex As Exception
                    MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Mail-Select ...")
                    PrintLog("MailIn", "-Except:Mail-Select - " & ex.ToString)
                    GoTo Pelvetor_store_exit
                End Try

                ' --------------------------------------Print emailMail-----------------------------------
                PrintLog("MailIn", "Subject: " & emailMail.Subject)
                PrintLog("MailIn", "AdrSend: " & emailMail.SenderEmailAddress)
                PrintLog("MailIn", "NamSend: " & emailMail.SenderName)
                ' Recipients(1) throws when the collection is empty. That case is only logged as
                ' undisclosed recipients.
                Try
                    PrintLog("MailIn", "AdrRecv: " & emailMail.Recipients(1).Address)
                    PrintLog("MailIn", "NamRecv: " & emailMail.Recipients(1).Name)
                Catch ex As Exception
                    PrintLog("MailIn", "AdrRecv: " & " undisclosed recipients")
                End Try

            Case Outlook.OlObjectClass.olReport
                Try
                    ' Reports and appointments are wrapped in a new mail item that holds only
                    ' their subject and body, so later code that reads emailMail works for all
                    ' three classes. The original item is still used for the body, date and
                    ' SaveAs.
                    emailMail = applicationObject.CreateItem(Outlook.OlItemType.olMailItem)
                    emailReport = OutlookItem
                    emailMail.Subject = emailReport.Subject
                    emailMail.Body = emailReport.Body
                    PrintLog("Report", "Subject: " & emailReport.Subject)
                Catch ex As Exception
                    MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Report-Select ...")
                    PrintLog("MailIn", "-Except:Report-Select - " & ex.ToString)
                    GoTo Pelvetor_store_exit
                End Try

            Case Outlook.OlObjectClass.olAppointment
                Try
                    emailMail = applicationObject.CreateItem(Outlook.OlItemType.olMailItem)
                    emailCalendar = OutlookItem
                    emailMail.Subject = emailCalendar.Subject
                    emailMail.Body = emailCalendar.Body
                    PrintLog("Apptmt", "Subject: " & emailCalendar.Subject)
                Catch ex As Exception
                    MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Appointment-Select ...")
                    PrintLog("MailIn", "-Except:Appointment-Select - " & ex.ToString)
                    GoTo Pelvetor_store_exit
                End Try

            Case Else
                ' Any other item class is only logged and returns False without running the exit
                ' block.
                PrintLog("MailIn", "Flagitemtype = " & emailType.ToString)
                Exit Function
        End Select

        ' --------------------------------------start store process-----------------------------------
        If emailType = Outlook.OlObjectClass.olMail Then

            ' Only the result "IN" counts as incoming; every other value from GetMailType is
            ' handled as outgoing.
            If GetMailType(emailMail) = "IN" Then
                CHKmailOut = False
                PrintLog("MailIn", "Emailtype = " & emailMail.SenderEmailType.ToUpper)
                ' For senders of type "EX", SenderEmailAddress is not an SMTP address. The SMTP
                ' address is read through the Redemption.SafeMailItem COM object, and
                ' SenderEmailAddress is used as the fallback if creating or reading that object
                ' throws.
                If emailMail.SenderEmailType.ToUpper = "EX" Then
                    Try
                        Dim obj As Object = CreateObject("Redemption.SafeMailItem")
                        obj.Item = emailMail
                        emailCurrentAdress = obj.Sender.SMTPAddress
                        obj = Nothing
                    Catch ex As Exception
                        PrintLog("MailIn", "Error resolving EX:" & ex.ToString)
                        emailCurrentAdress = emailMail.SenderEmailAddress
                    End Try
                Else
                    emailCurrentAdress = emailMail.SenderEmailAddress
                End If
                emailCurrentName = emailMail.SenderName
                PrintLog("MailIn", "Adresse = " & emailCurrentAdress)
            Else
                CHKmailOut = True
                PrintLog("MailOut", "Emailtype = " & emailMail.SenderEmailType.ToUpper)
                ' For outgoing mail the counterpart is the first recipient. When its entry is of
                ' type "EX", the address is read from field &H39FE001E of that recipient through
                ' SafeMailItem, with Recipients(1).Address as the fallback.
                If emailMail.Recipients(1).AddressEntry.Type = "EX" Then
                    Try
                        Dim obj As Object = CreateObject("Redemption.SafeMailItem")
                        obj.Item = emailMail
                        emailCurrentAdress = obj.Recipients.Item(1).Fields(&H39FE001E)
                        obj = Nothing
                    Catch ex As Exception
                        PrintLog("MailIn", "Error resolving EX:" & ex.ToString)
                        emailCurrentAdress = emailMail.Recipients(1).Address
                    End Try
                Else
                    emailCurrentAdress = emailMail.Recipients(1).Address
                End If
                emailCurrentName = emailMail.Recipients(1).Name
                PrintLog("MailOut", "Adresse = " & emailCurrentAdress)
            End If

        Else
            ' Reports and appointments have no counterpart, so the selection dialog starts with an
            ' empty address and name.
            emailCurrentAdress = ""
            emailCurrentName = ""
        End If

        ' The constructor runs the address selection. ErgADadnr = 0 means the user picked no
        ' address.
        Dim mailChoice As New Adresse_SEL_ADemail_show(emailCurrentAdress, emailCurrentName)

        ' Abfrage, ob die Adresse im Adressstamm schon vorhanden ist,
        ' öffnet SELadnr, bzw. Adressdatenerfassung ...

        If mailChoice.ErgADadnr = 0 Then
            ' The two branches differ only in the log category; both return True.
            If emailCurrentAdress <> "" Then
                PrintLog("MailIn", "---Exit: Keine Adresse ausgewählt")
            Else
                PrintLog("Apptmt", "---Exit: Keine Adresse ausgewählt")
            End If
            bRC = True
            GoTo Pelvetor_store_exit
        End If

        ' The sub-address from the selection is kept in a class field and handed to the detail
        ' dialog.
        xxADsube = mailChoice.ErgADsube

        ' --------------------------------------Formular Geschäftsfall-----------------------------------
        Dim xGFALL As New GFALL
        Dim xGFALL_VTL As New GFALL_VTL

        Try
            ' The case number comes from the "GF" sequence before any row is written. From here
            ' on, every failure path passes this number to Geschäftsfall_löschen.
            xGFALL.GFgfnummer = A_BO.GetNewRecordID("GF")
            ' xProjektnr keeps the project of the previous filing and is replaced further down by
            ' the project chosen in the detail dialog.
            xGFALL.GFprojektnr = xProjektnr

            Try
                xGFALL_VTL.GFVgfnummer = xGFALL.GFgfnummer
                xGFALL_VTL.GFVadnr = mailChoice.ErgADadnr
                ' GFVsort takes the display value from GetF_ADsube for the chosen address; the log
                ' line shows it as the name.
                xGFALL_VTL.GFVsort = ADRESSE.GetF_ADsube(mailChoice.ErgADadnr, False)
                ' Every distribution row written here uses marker "P" and copy flag 0.
                xGFALL_VTL.GFVzuskennz = "P"
                xGFALL_VTL.GFVkopie = 0
                PrintLog("MailIn", "Name   : " & xGFALL_VTL.GFVsort)

                ' The first distribution row is always the address chosen in the dialog. If this
                ' insert fails, the case is deleted.
                If Not xGFALL_VTL.Insert_GFALL_VTL_nocheck(xGFALL_VTL) Then
                    PrintLog("MailIn", "-Error bei Insert_GFALL_VTL (insert 1.Record)")
                    A_BO.Geschäftsfall_löschen(xGFALL.GFgfnummer, 0)
                    bRC = True
                    GoTo Pelvetor_store_exit
                End If

                ' Runs after each successful distribution insert, with the same object that was
                ' just inserted.
                Kopieverteiler_schreiben(xGFALL_VTL)

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write GFALL_VTL ...")
                PrintLog("MailIn", "-Except:Writing GFALL_VTL (1) - " & ex.ToString)
                A_BO.Geschäftsfall_löschen(xGFALL.GFgfnummer, 0)
                bRC = True
                GoTo Pelvetor_store_exit
            End Try

            Try
                ' Recipients are added as extra rows only when there are two or more. A
                ' single-recipient mail gets only the chosen address. For outgoing mail a recipient
                ' whose address is the chosen one is skipped, since it is already written.
                If emailMail.Recipients.Count > 1 Then
                    PrintLog("MailIn", "Anzahl Empfänger = " & CStr(emailMail.Recipients.Count))
                    ' One xGFALL_VTL object is reused for every recipient. Its fields are
                    ' overwritten on each pass before the insert.
                    For nRecvPrint As Integer = 1 To emailMail.Recipients.Count
                        PrintLog("MailIn", "Recv " & Format(nRecvPrint, "00") & ": " & emailMail.Recipients(nRecvPrint).Address)
                        PrintLog("MailIn", "Name " & Format(nRecvPrint, "00") & ": " & emailMail.Recipients(nRecvPrint).Name)
                        ' For a report or appointment, emailMail is the wrapper built above, which
                        ' gets no recipients, so this loop does not run.
                        emailCurrentAdress = emailMail.Recipients(nRecvPrint).Address
                        emailCurrentName = emailMail.Recipients(nRecvPrint).Name

                        If Left(emailCurrentAdress, 1) = "'" Then
                            emailCurrentAdress = emailCurrentAdress.Substring(1, emailCurrentAdress.Length - 2)
                        End If
                        If Len(emailCurrentName) > 0 Then
                            ' All single quotes are removed from the name, not only the outer
                            ' ones.
                            emailCurrentName = emailCurrentName.Replace("'", "")
                        End If

                        xGFALL_VTL.GFVgfnummer = xGFALL.GFgfnummer

                        ' GetF_ADadnr looks up the address book by address and name and yields 0
                        ' when nothing matches.
                        xGFALL_VTL.GFVadnr = ADRESSE.GetF_ADadnr(emailCurrentAdress, emailCurrentName)
                        If xGFALL_VTL.GFVadnr = 0 Then
                            Trace.WriteLine("nicht gefunden: " & emailCurrentAdress)
                            Try
                                ' Retry for an unmatched recipient: the field &H39FE001E is read
                                ' for the recipient at the same index, quotes are removed, and the
                                ' lookup runs again. If this fails, GFVadnr stays 0 and no row is
                                ' written.
                                Dim obj As Object = CreateObject("Redemption.SafeMailItem")
                                obj.Item = emailMail
                                Try
                                    Trace.WriteLine("MAIL: " & obj.Recipients.Item(nRecvPrint).Fields(&H39FE001E))
                                    emailCurrentAdress = obj.Recipients.Item(nRecvPrint).Fields(&H39FE001E)
                                    If Len(emailCurrentAdress) > 0 Then
                                        emailCurrentAdress = emailCurrentAdress.Replace("'", "")
                                    End If
                                    xGFALL_VTL.GFVadnr = ADRESSE.GetF_ADadnr(emailCurrentAdress, emailCurrentName)

                                Catch ex As Exception
                                    Trace.WriteLine("Fehler bei Zugriff auf &H39FE001E :" & ex.ToString)
                                End Try
                                obj = Nothing
                            Catch ex As Exception
                                PrintLog("MailOut", "* Error resolving EX:" & ex.ToString)
                            End Try
                        End If

                        PrintLog("MailIn", "Adresse: " & emailCurrentAdress & " | Name: " & emailCurrentName)

                        ' A row is written only for a found address. For outgoing mail, a
                        ' recipient equal to the chosen address is skipped. For example, with
                        ' chosen address 17 on recipient 1 of an outgoing mail, recipient 1 is
                        ' skipped and recipient 2 is written if found. Incoming mail has no such
                        ' exclusion.
                        If xGFALL_VTL.GFVadnr <> 0 And Not (CHKmailOut And xGFALL_VTL.GFVadnr = mailChoice.ErgADadnr) Then
                            xGFALL_VTL.GFVsort = ADRESSE.GetF_ADsube(xGFALL_VTL.GFVadnr, False)
                            xGFALL_VTL.GFVzuskennz = "P"
                            xGFALL_VTL.GFVkopie = 0
                            PrintLog("MailIn", "Name " & Format(nRecvPrint, "00") & ": " & xGFALL_VTL.GFVsort)

                            ' A failed insert of any further row deletes the whole case, including
                            ' rows already written.
                            If Not xGFALL_VTL.Insert_GFALL_VTL_nocheck(xGFALL_VTL) Then
                                PrintLog("MailIn", "-Error bei Insert_GFALL_VTL (insert weitere)")
                                A_BO.Geschäftsfall_löschen(xGFALL.GFgfnummer, 0)
                                bRC = True
                                GoTo Pelvetor_store_exit
                            End If

                            Kopieverteiler_schreiben(xGFALL_VTL)
                        End If
                    Next nRecvPrint
                Else
                    'Einzelempfänger
                End If

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write GFALL_VTL (2) ...")
                PrintLog("MailIn", "-Except:Writing GFALL_VTL (2) - " & ex.ToString)
                A_BO.Geschäftsfall_löschen(xGFALL.GFgfnummer, 0)
                bRC = True
                GoTo Pelvetor_store_exit
            End Try

            Trace.WriteLine("MailIn" & vbTab & "... GFALL_VTL fertig geschrieben")
            xGFALL_VTL = Nothing

            ' --------------------------------------Bodytext aufbereiten-----------------------------------
            Trace.WriteLine("MailIn" & vbTab & "... Body aufbereiten")
            ' Left cuts the subject to 100 characters before LTrim, so the title can be shorter
            ' than 100 characters.
            xGFALL.GFbezeichnung = LTrim(Left(emailMail.Subject, 100))
            ' Version is compared as a string with "12". When that test passes and the subject is
            ' empty, a non-empty TaskSubject supplies the title.
            If applicationObject.Version > "12" And xGFALL.GFbezeichnung = "" Then
                If Len(emailMail.TaskSubject) > 0 Then
                    xGFALL.GFbezeichnung = LTrim(Left(emailMail.TaskSubject, 100))
                End If
            End If
            ' Only a default; each branch below replaces it with the item's own time (received,
            ' created or start).
            xGFALL.GFdatum = DateTime.Now
            Select Case emailType
                Case Outlook.OlObjectClass.olMail ' = 43
                    ' Mail and appointment bodies go through Extract_Bodytext, while a report's
                    ' raw Body is used as is.
                    xGFALL.GFbemerkung = Extract_Bodytext(emailMail)
                    xGFALL.GFdatum = emailMail.ReceivedTime
                    ' ------------------------ Standardvorlage 2 --> "eMail" ------------------------
                    xGFALL.GFgfvorlagenr = -2
                    xGFALL.GFvbez = "eMail"
                    ' Outgoing mail switches from template -2 "eMail" to template -3 "eMail Out".
                    If CHKmailOut = True Then
                        xGFALL.GFgfvorlagenr = -3
                        xGFALL.GFvbez = "eMail Out"
                    End If
                Case Outlook.OlObjectClass.olReport ' = 46
                    xGFALL.GFbemerkung = emailReport.Body
                    xGFALL.GFdatum = emailReport.CreationTime
                    ' ------------------------ Standardvorlage 2 --> "eMail" ------------------------
                    xGFALL.GFgfvorlagenr = -2
                    xGFALL.GFvbez = "eMail"
                ' Appointments use template -4 "Termin" and their start time as the case date.
                Case Outlook.OlObjectClass.olAppointment ' = 26
                    xGFALL.GFbemerkung = Extract_Bodytext(emailCalendar)
                    xGFALL.GFdatum = emailCalendar.Start
                    ' ------------------------ Standardvorlage 4 --> "Termin" ------------------------
                    xGFALL.GFgfvorlagenr = -4
                    xGFALL.GFvbez = "Termin"
            End Select
            ' ------------------------ Standardvorlage 2 / Vorlage für eMail ------------------------
            xGFALL.GFsortierung = "0"
            ' These "0" values are only preset for the detail dialog and are replaced by its
            ' results further down.
            xGFALL.GFkategorie = "0"
            xGFALL.GFklasse = "0"

            ' --------------------------------------Formular GFALL_DTL-----------------------------------
            Dim xGFALL_DTL As New GFALL_DTL_show(emailType, xGFALL.GFgfnummer, xGFALL.GFbezeichnung, xGFALL.GFbemerkung, xGFALL.GFdatum,
                                                 xGFALL.GFprojektnr, xGFALL.GFkategorie, Move2FolderId, CHKmailOut, xxADsube)

            ' The dialog reports its outcome through the global gCmdRC. "exit" or an empty value
            ' means cancel: the case number is deleted and the function returns True.
            If gCmdRC = "exit" Or gCmdRC = "" Then
                PrintLog("MailIn", "---Exit: Benutzerabbruch")
                A_BO.Geschäftsfall_löschen(xGFALL.GFgfnummer, 0)
                xGFALL_DTL = Nothing
                bRC = True
                GoTo Pelvetor_store_exit
            End If

            PrintLog("MailIn", "GFall " & xGFALL.GFgfnummer & " | " & xGFALL.GFbezeichnung)

            ' Stored so the next filing starts with the project chosen now.
            xProjektnr = xGFALL_DTL.GFXprojektnr

            ' Every case field the user can edit is taken from the dialog. GFsortierung is forced
            ' back to "0".
            xGFALL.GFbezeichnung = xGFALL_DTL.GFXbezeichnung
            xGFALL.GFbemerkung = xGFALL_DTL.GFXbemerkung
            xGFALL.GFdatum = xGFALL_DTL.GFXdatum
            xGFALL.GFsortierung = "0"
            xGFALL.GFprojektnr = xGFALL_DTL.GFXprojektnr
            xGFALL.GFeinheitennr = xGFALL_DTL.GFXeinheitennr
            xGFALL.GFkategorie = xGFALL_DTL.GFXkategorie
            xGFALL.GFklasse = xGFALL_DTL.GFXklasse
            xGFALL.GFmangelId = xGFALL_DTL.GFXmangelid
            xGFALL.GFmvertragsnr = xGFALL_DTL.GFXmvertragsnr
            xGFALL.GFvertraulich = xGFALL_DTL.GFXvertraulich

            ' The delete, forward and reply choices go into class fields that the steps at the end
            ' of this function read.
            CHKmaildelete = xGFALL_DTL.GFXmaildelete
            CHKmailforward = xGFALL_DTL.GFXforward
            CHKmailreply = xGFALL_DTL.GFXreply

            If emailType = Outlook.OlObjectClass.olAppointment Then
                ' --------------------------------------save Termin------------------------------------
                emailCalendar.BillingInformation = "*" & FirmaAktuell & "|" & xGFALL.GFgfnummer
                emailCalendar.Save()
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: GFALL_DTL ...")
            PrintLog("MailIn", "-Except:GFALL-Eingabe - " & ex.ToString)
            A_BO.Geschäftsfall_löschen(xGFALL.GFgfnummer, 0)
            bRC = True
            GoTo Pelvetor_store_exit
        End Try

        ' --------------------------------------File/miviLor-----------------------------------
        Dim xMIVILOR As New MIVILOR

        Try
            ' An EntryID longer than 32 characters is cut to its last 20 characters for the temp
            ' file name; a shorter one is used whole.
            If Len(emailMail.EntryID) > 32 Then
                filename = gUserApplPath & "\temp\" & emailMail.EntryID.Substring(emailMail.EntryID.Length - 20) & ".msg"
            Else
                filename = gUserApplPath & "\temp\" & emailMail.EntryID & ".msg"
            End If
            ' CreateDirectory does nothing when the folder already exists, so this is safe to
            ' repeat on every call.
            Directory.CreateDirectory(gUserApplPath & "\temp")

            ' Reports and appointments save the original item, not the mail wrapper, so the .msg
            ' holds the real item.
            Select Case emailType
                Case Outlook.OlObjectClass.olMail ' = 43
                    emailMail.SaveAs(filename)
                Case Outlook.OlObjectClass.olReport ' = 46
                    emailReport.SaveAs(filename)
                Case Outlook.OlObjectClass.olAppointment ' = 26
                    emailCalendar.SaveAs(filename)
            End Select

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Save as ...")
            PrintLog("MailIn", "-Except:Mail speichern - " & ex.ToString)
            A_BO.Geschäftsfall_löschen(xGFALL.GFgfnummer, 0)
            bRC = True
            GoTo Pelvetor_store_exit
        End Try

        ' Length and Extension are read only after the copy step, by which time the temp file has
        ' been written.
        Dim fiMailDOCfile As New FileInfo(filename)

        Try
            Dim sBez As String = xGFALL.GFbezeichnung
            ' Removes line breaks and every character that is not a word character, digit or
            ' whitespace. For example, "Re: Angebot #12" becomes "Re Angebot 12", which then goes
            ' into the file name.
            sBez = System.Text.RegularExpressions.Regex.Replace(sBez, "\n|[^\w\d\s]", "",
                                                                System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' One store ID serves both the stored file name and the MIVILOR record.
            storeId = A_BO.GetNewRecordID("ST")
            ' The new store ID is built into the file name, and the same value is stored as
            ' STstoreid and GFAstoreid below.
            storeFilename = CreateFileName(0, xGFALL.GFgfnummer, storeId, "GF", sBez) & ".msg"
            Dim DocFile As String = gFilePath & storeFilename
            Trace.WriteLine("SavedMsgFile=" & filename)
            Trace.WriteLine("DocAblage=" & DocFile)
            ' The temp file stays in place after the copy; the exit block passes it to FileDelete.
            FileCopy(filename, DocFile)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Filecopy ...")
            PrintLog("MailIn", "-Except:Mailfile Copy - " & ex.ToString)
            fiMailDOCfile = Nothing
            A_BO.Geschäftsfall_löschen(xGFALL.GFgfnummer, 0)
            bRC = True
            GoTo Pelvetor_store_exit
        End Try

        Try
            ' --------------------------------------write miviLor-----------------------------------
            xMIVILOR.STstoreid = storeId
            xMIVILOR.SThnr = 1
            ' The record title is the subject cut to 100 characters, or the case title when the
            ' subject is empty.
            xMIVILOR.STtitel = Left(emailMail.Subject, 100)
            If xMIVILOR.STtitel = "" Then xMIVILOR.STtitel = xGFALL.GFbezeichnung
            xMIVILOR.STdatum = Now()
            ' STfileorig keeps the temp path, while STfilename is the name inside gFilePath.
            xMIVILOR.STfileorig = filename
            xMIVILOR.STfilename = storeFilename
            xMIVILOR.STfilesize = fiMailDOCfile.Length
            ' Drops the leading dot, so ".msg" becomes "msg". GFfiletype copies this value below.
            xMIVILOR.STfiletype = fiMailDOCfile.Extension.Substring(1, Len(fiMailDOCfile.Extension) - 1)

            If Not xMIVILOR.Insert_MIVILOR(xMIVILOR) Then
                PrintLog("MailIn", "-Error bei Insert_MIVILOR")
                A_BO.Geschäftsfall_löschen(xGFALL.GFgfnummer, 0)
                bRC = True
                GoTo Pelvetor_store_exit
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write miviLor ...")
            PrintLog("MailIn", "-Except:Writing MIVILOR - " & ex.ToString)
            A_BO.Geschäftsfall_löschen(xGFALL.GFgfnummer, 0)
            bRC = True
            GoTo Pelvetor_store_exit
        End Try

        ' --------------------------------------write GFALL-----------------------------------
        xGFALL.GFfiletype = xMIVILOR.STfiletype
        ' GFALL is inserted only after the file copy and the MIVILOR row succeed. A case record
        ' therefore always has its stored message.
        xGFALL.GFAart = "E"
        ' GFAvorlage records the temp path, and GFAstoreid links the case to the MIVILOR row
        ' written above.
        xGFALL.GFAvorlage = filename
        xGFALL.GFAjournal = -1
        xGFALL.GFAstoreid = storeId

        Try
            If Not xGFALL.Insert_GFALL(xGFALL) Then
                PrintLog("MailIn", "-Error bei Insert_GFALL")
                A_BO.Geschäftsfall_löschen(xGFALL.GFgfnummer, 0)
                bRC = True
                GoTo Pelvetor_store_exit
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write GFALL ...")
            PrintLog("MailIn", "-Except:Writing GFALL - " & ex.ToString)
            A_BO.Geschäftsfall_löschen(xGFALL.GFgfnummer, 0)
            bRC = True
            GoTo Pelvetor_store_exit
        End Try

        ' The mail log is written only for real mail. A failure is only logged, and the case stays
        ' stored.
        If emailType = Outlook.OlObjectClass.olMail Then
            Try
                Dim mailItemID = GetMailItemId(emailMail)
                Dim xEMLlog As New EMLlog
                ' Records the parent folder's EntryID and the id from GetMailItemId together with
                ' the project and case number.
                xEMLlog.EMLfolder = emailMail.Parent.EntryID
                xEMLlog.EMLid = mailItemID
                xEMLlog.EMLprojektnr = xGFALL.GFprojektnr
                xEMLlog.EMLgfnummer = xGFALL.GFgfnummer
                xEMLlog.Insert_EMLlog(xEMLlog)
                xEMLlog = Nothing
            Catch ex As Exception
                PrintLog("MailOut", "-Except:Writing EMLLOG - " & ex.ToString)
            End Try
        End If

        Try
            Trace.WriteLine("DEL/MOV:" & gMailDelMov & " | " & CHKmailOut & " | " & CHKmaildelete & " | Folder:" & Move2FolderId)
            ' Delete takes priority over move. A move needs a target folder and a matching
            ' gMailDelMov value: "J" moves incoming mail, "B" moves outgoing mail, "A" moves both.
            ' The mail is only queued here, and any error in this block is ignored.
            If emailType = Outlook.OlObjectClass.olMail Then
                If CHKmaildelete = True Then
                    ItemDelete.Enqueue(emailMail)
                Else
                    If Move2FolderId <> "" Then
                        If (gMailDelMov = "J" Or gMailDelMov = "A") And CHKmailOut = False Then
                            ItemMove.Enqueue(emailMail)
                        End If
                        If (gMailDelMov = "B" Or gMailDelMov = "A") And CHKmailOut = True Then
                            ItemMove.Enqueue(emailMail)
                        End If
                    End If
                End If
            End If

        Catch ex As Exception

        End Try

        'Mail-Forward/Reply
        Try
            ' Forward and reply are offered only for real mail and only when one of the two was
            ' chosen in the detail dialog.
            If emailType = Outlook.OlObjectClass.olMail And (CHKmailforward = True Or CHKmailreply = True) Then
                Dim Adrliste As New ArrayList
                ' A reply starts with the chosen address; a forward starts with an empty address
                ' list.
                If CHKmailreply = True Then Adrliste.Add(mailChoice.ErgADadnr)
                Dim MIVILORlist As New ArrayList
                ' The stored document record is passed as the attachment list.
                MIVILORlist.Add(xMIVILOR)

                Dim OBJ = New FormWindow()
                Dim eMail = New eMailversand()
                OBJ.BringToFront()
                eMail.eMailversand_show(Me, Nothing, CHKmailforward, CHKmailreply, xGFALL.GFprojektnr, Adrliste, Nothing,
                                        MIVILORlist, xGFALL.GFbezeichnung, "", xGFALL.GFmangelId, xGFALL.GFvertraulich,
                                        xGFALL.GFkategorie, xGFALL.GFklasse, xGFALL.GFeinheitennr)
                OBJ.Controls.Add(eMail)
                OBJ.Text = "   Mailversand"
                OBJ.BringToFront()
                ' Modal; execution continues only after the send dialog closes.
                OBJ.ShowDialog()
                eMail.Dispose()
                OBJ.Dispose()
                GC.WaitForPendingFinalizers()
                GC.Collect()

                ' "ok" in gCmdRC confirms sending. Forward uses prefix "WG:" and reply "AW:"; with
                ' both flags set, two mails are sent, each with the original mail.
                If gCmdRC = "ok" Then
                    If CHKmailforward = True Then SendEmail(eMail.lProjektnr, eMail.lKategorie, eMail.lTO, eMail.lCC, eMail.lBCC, eMail.lSubject, eMail.lBody, eMail.lATT, eMail.lMangelId, eMail.ForwardMail, eMail.lVertraulich, "WG:", eMail.lKOP, True, eMail.lKlasse, emailMail, eMail.lEinheitennr)
                    If CHKmailreply = True Then SendEmail(eMail.lProjektnr, eMail.lKategorie, eMail.lTO, eMail.lCC, eMail.lBCC, eMail.lSubject, eMail.lBody, eMail.lATT, eMail.lMangelId, eMail.ForwardMail, eMail.lVertraulich, "AW:", eMail.lKOP, True, eMail.lKlasse, emailMail, eMail.lEinheitennr)
                End If
                eMail = Nothing
                OBJ = Nothing
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Mail Forward")
            PrintLog("MailIn", "-Except:MailForward - " & ex.ToString)
        End Try

        'AUTOMATSCHES EMAIL MANGELSYSTEM
        Try
            ' A non-empty gMangelMailTo triggers one plain mail with the global subject and body.
            ' The field is then cleared so the next call does not send it again.
            If gMangelMailTo <> "" Then
                Dim DummyADadnrList As New ArrayList
                Call SendEmail(0, 0, gMangelMailTo, "", "", gMangelMailSubject, gMangelMailBody, DummyADadnrList, 0, "", "N", "", "", False, "0", Nothing, "")
                gMangelMailTo = ""
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Sendmail (Mangel)")
            PrintLog("MailIn", "-Except:Sendmail (Mangel) - " & ex.ToString)
        End Try

        ' --------------------------------------end of store process-----------------------------------

Pelvetor_store_exit:
        ' Reached by every GoTo and by the normal end: it releases references and deletes the temp
        ' file, and any error here is only traced.
        Try
            Try
                xGFALL_VTL = Nothing
            Catch ex As Exception
            End Try
            Try
                xGFALL = Nothing
            Catch ex As Exception
            End Try
            Try
                xMIVILOR = Nothing
            Catch ex As Exception
            End Try
            emailMail = Nothing
            emailReport = Nothing
            emailCalendar = Nothing

            FileDelete(filename)

        Catch ex As Exception
            Trace.WriteLine("Pelvetor_store_exit: " & ex.ToString)
        End Try
        ' bRC stays False unless a step after address selection set it.
        Pelvetor_store = bRC
    End Function

End Class
