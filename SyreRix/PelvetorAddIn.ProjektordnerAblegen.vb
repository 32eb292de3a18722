' Files a mail item that arrives in an Outlook folder linked to a project. It opens the database
' connection, looks up the parent folder in xFolder, and stops if the folder is not linked. If the
' mail's EntryID already has an EMLlog row, only the case's project and that log row move to the
' folder's new project. Otherwise it finds or creates the counterpart's address and writes
' recipient rows under a new case number. It then saves the mail as a .msg file, copies it into
' the document store under a new store ID, and writes the store row, the case and finally the log
' row. Most failures after the case number is taken delete the case and jump to DISPOSE, which
' drops the locals, deletes the temp file and closes the connection.
Imports Microsoft.Office.Interop.Outlook

Imports OL = Microsoft.Office.Interop.Outlook

Imports GBO
Imports VELLENIA
Imports ValneRex


<Microsoft.VisualStudio.Tools.Applications.Runtime.StartupObject(0)>
<System.Security.Permissions.PermissionSet(System.Security.Permissions.SecurityAction.Demand, Name:="FullTrust")>
Partial Public NotInheritable Class PelvetorAddIn
    Inherits Microsoft.Office.Tools.Outlook.OutlookAddInBase


    ''' <summary>
    ''' Takes the mail just added to a folder and either moves its existing case to another project
    ''' or builds a new case from it, with recipient rows, a stored .msg document, a store row and a
    ''' log row. Every path reaches DISPOSE, the common cleanup, unless an exception escapes the
    ''' inner handlers. In that case the outer Catch does the temp file deletion and disconnect
    ''' itself.
    ''' </summary>
    Private Sub Projektfolder_Add(OutlookItem As MailItem)

        ' The EntryID is the key for the EMLlog lookup and the value written into the log row. The
        ' parent folder ID is the key into xFolder.
        Dim EntryID As String = GetMailItemId(OutlookItem)
        Dim ParentFolderId As String = GetParentFolderId(OutlookItem)

        Dim strMsgFile As String ' SavedMsgFile
        Dim DocFullpath As String
        Dim DocFilename As String
        Dim docTitel As String
        Dim storeId As Long

        Trace.WriteLine(OutlookItem.Subject & " | " & ParentFolderId)

        Dim mailSende As Boolean
        Dim bMsgbeschlussLogDelete As Boolean
        Dim SelProjektfolder As BENUTZER_FLR
        Dim eML As EMLlog
        Dim evalMail As OL.MailItem
        Dim mailAdres As String
        Dim mailTyp As String
        Dim itemMsg As String
        Dim Adressat As ADRESSE
        Dim gf As GFALL
        Dim gfVtl As GFALL_VTL
        Dim sy As MIVILOR
        Dim mailDirection As String

        Try
            ' -----------------
            '  Constanten
            ' -----------------
            PrintLog("-------", "--------------------------------------------------------")
            ' Each run starts with a separator and a timestamp line in the log, so separate runs
            ' can be told apart.
            PrintLog("Ordner", Now.ToShortTimeString & " | " & Now.ToShortDateString)

            ' ------------------------------------
            '  DB-Connection - abfangen (Dispatch)
            ' ------------------------------------
            Try
                ' -------------
                '  DBConnect()
                ' -------------
                If ConnectPelvetorDB() = False Then
                    PrintLog("Ordner", "---Exit: DB-Verbindung nicht aufgebaut")
                    GoTo DISPOSE
                End If

                ' -----------------
                '  DB-Überwachen
                ' -----------------
                If syKonstanten.gMainDbType <> "XML" Then
                    If syKonstanten.gCnnM.State <> ConnectionState.Open Or syKonstanten.gCnn.State <> ConnectionState.Open Then
                        PrintLog("MailIn", "---Exit: DB-Verbindung verloren")
                        MsgBox("Keine Verbindung zu Datenbank !" & vbCrLf & vbCrLf & "Bitte Outlook beenden und neu starten.",
                               MsgBoxStyle.Critical, "Datenbankfehler")
                        GoTo DISPOSE
                    End If
                End If
            Catch ex As Exception
                '  DB-Connect
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: DB connect ...")
                PrintLog("Ordner", ("-Except: DB-Connect - " & ex.ToString))
                GoTo DISPOSE
            End Try


            ' ---------------------------------------------------------------
            '  MsgbeschluBerLog bei Fehler - Löschen d. Dispatch-Satzes unterdrücken
            ' ---------------------------------------------------------------
            bMsgbeschlussLogDelete = False

            ' --------------------------------------------------
            '  Ordner not in Liste?  ---> Projekt-Verschiebung
            ' --------------------------------------------------
            SelProjektfolder = New BENUTZER_FLR

            ' xFolder maps a folder ID to a project number. Only mails in mapped folders are
            ' processed; any other folder ends the run with no database writes.
            If xFolder.ContainsKey(ParentFolderId) Then
                SelProjektfolder.USFfolder = ParentFolderId
                SelProjektfolder.USFprojektnr = xFolder(ParentFolderId)
            Else
                GoTo DISPOSE
            End If


            '  ---- Prüfen: Pelvetor/errWord-speicherung erfolgt?
            eML = New EMLlog

            ' An existing log row for this EntryID means the mail was already recorded as a
            ' case. This add is then a move between linked folders, and only the case's
            ' project and the log row's folder and project change. No log row means a new
            ' case is built. A mail whose log row was never written therefore gets a second
            ' case if it is added again.
            eML = eML.Read_EMLlog(EntryID)

            ' Even when the log row exists, the "Projekt geändert" line is logged before the
            ' folder comparison. So it also appears when the mail is re-added to the same folder,
            ' where nothing is changed.
            If Not eML Is Nothing Then
                ' ===========================
                '  Projekt-Verschiebung .....
                ' ===========================
                PrintLog("Ordner", ("Projekt geändert: " & SelProjektfolder.USFprojektnr))

                ' if Projekt differs:
                If eML.EMLfolder <> SelProjektfolder.USFfolder Then
                    ' Only the case number and the new project number are filled in before the
                    ' call. Update_GFALL_GFprojektnr is given just enough to find the case and set
                    ' its project.
                    Dim g As New GFALL

                    g.GFgfnummer = eML.EMLgfnummer
                    g.GFprojektnr = SelProjektfolder.USFprojektnr

                    g.Update_GFALL_GFprojektnr(g)

                    ' The log row follows the mail, so a later move back is seen as a move.
                    eML.EMLfolder = SelProjektfolder.USFfolder
                    eML.EMLprojektnr = SelProjektfolder.USFprojektnr
                    eML.Update_EMLlog(eML)
                End If

                ' ---------------------------------------------------
                '  neue Mail in Zielordner verschoben --> verarbeiten
                ' ---------------------------------------------------
            Else
                '  read + dim
                eML = New EMLlog

                itemMsg = CStr(OutlookItem.Class)

                Try
                    evalMail = OutlookItem
                Catch ex As Exception
                    MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Mail-Select ...")
                    PrintLog("Ordner", ("-Except:Mail-Select - " & ex.ToString))
                    GoTo DISPOSE
                End Try


                PrintLog("Ordner", "Subject: " & evalMail.Subject)
                PrintLog("Ordner", "AdrSend: " & evalMail.SenderEmailAddress)
                PrintLog("Ordner", "NamSend: " & evalMail.SenderName)

                Try
                    PrintLog("Ordner", ("AdrRecv: " & evalMail.Recipients(1).Address))
                    PrintLog("Ordner", ("NamRecv: " & evalMail.Recipients(1).Name))
                Catch ex As Exception
                    PrintLog("Ordner", ("AdrRecv: " & " undisclosed recipients"))
                End Try


                ' ----------------------------
                '  Richtung ermitteln (v. Dic)
                ' ----------------------------
                If GetMailType(evalMail) = "IN" Then
                    mailSende = False

                    PrintLog("MailIn", ("Emailtype = " & evalMail.SenderEmailType.ToUpper))

                    ' Real SMTP address from an Outlook 2007 Exchange account
                    If evalMail.SenderEmailType.ToUpper = "EX" Then
                        Try
                            Dim poSafeMailItem As Object
                            poSafeMailItem = CreateObject("Redemption.SafeMailItem")

                            poSafeMailItem.Item = evalMail

                            mailAdres = poSafeMailItem.Sender.SMTPAddress

                            poSafeMailItem = Nothing
                        Catch ex As Exception
                            PrintLog("Ordner", ("Error resolving EX:" + ex.ToString))
                            mailAdres = evalMail.SenderEmailAddress
                        End Try
                    Else
                        mailAdres = evalMail.SenderEmailAddress
                    End If
                    ' Despite its name, mailTyp holds the counterpart's display name. It is used
                    ' with the address for the lookup and, for a new address, as its name fields.
                    mailTyp = evalMail.SenderName

                    PrintLog("Ordner", ("Adresse = " & mailAdres))

                Else
                    mailSende = True

                    PrintLog("Ordner", ("Emailtype = " & evalMail.SenderEmailType.ToUpper))

                    ' Real SMTP address from an Outlook 2007 Exchange account
                    If evalMail.Recipients(1).AddressEntry.Type = "EX" Then
                        Try
                            Dim poSafeMailItem As Object
                            poSafeMailItem = CreateObject("Redemption.SafeMailItem")

                            poSafeMailItem.Item = evalMail

                            ' The counterpart address is read from a MAPI field of the first
                            ' recipient on the SafeMailItem. If that fails, the Outlook
                            ' recipient's Address is used instead.
                            mailAdres = poSafeMailItem.Recipients.Item(1).Fields(&H39FE001E)

                            poSafeMailItem = Nothing
                        Catch ex As Exception
                            PrintLog("Ordner", ("Error resolving EX:" + ex.ToString))
                            mailAdres = evalMail.Recipients(1).Address
                        End Try
                    Else
                        mailAdres = evalMail.Recipients(1).Address
                    End If
                    mailTyp = evalMail.Recipients(1).Name

                    PrintLog("Ordner", ("Adresse = " & mailAdres))
                End If

                ' Len returns 0 for Nothing, so these guards skip Replace on a null name or
                ' address. Single quotes are removed from both before the lookup.
                If Len(mailTyp) > 0 Then
                    mailTyp = mailTyp.Replace("'", "")
                End If
                If Len(mailAdres) > 0 Then
                    mailAdres = mailAdres.Replace("'", "")
                End If

                '  lookup Adresse
                Adressat = New ADRESSE
                ' A result of 0 is treated as "no matching address". That starts the insert of a
                ' new address from the counterpart's data.
                Adressat.ADadnr = ADRESSE.GetF_ADadnr(mailAdres, mailTyp)

                If Adressat.ADadnr = 0 Then
                    ' -----------------------------
                    '  neue Adresse anfertigen
                    ' -----------------------------
                    If Len(mailTyp) > 0 Then
                        ' Only new addresses get this extra cleanup. For example, "Doe, Jane
                        ' (Sales) <x>" becomes "Doe, Jane Sales x" before it fills the three name
                        ' fields.
                        mailTyp = mailTyp.Replace("'", "").Replace("(", "").Replace(")", "").Replace("<", "").Replace(">", "")
                    End If
                    With Adressat
                        ' The new address number comes from the "AD" sequence. The other fields
                        ' get fixed defaults, except country and responsible user, which come from
                        ' syKonstanten.
                        .ADadnr = A_BO.GetNewRecordID("AD")
                        .ADemail = mailAdres
                        .ADvnf2 = mailTyp
                        .ADznf1 = mailTyp
                        .ADsube = mailTyp
                        .ADanrede = "1"
                        .ADtitel = "0"
                        .ADtitelB = "0"
                        .ADsprache = "0"
                        .ADland = syKonstanten.gUSRland
                        .ADzuskennz = "P"
                        .ADfunktion = "0"
                        .ADquelle = "0"
                        .ADfamstand = "0"
                        .ADstaatsb = "0"
                        .ADzustaendig = syKonstanten.gWinUser
                    End With
                    Adressat.Insert_ADRESSE(Adressat)
                Else
                    Adressat.ADsube = mailTyp
                End If

                ' ---------------------------------- 
                '  Geschäftsfall fortschreiben    
                '  Vorlagentexte, Code-Worte ....
                ' ----------------------------------  
                gf = New GFALL
                gfVtl = New GFALL_VTL


                Try
                    '  lookup Geschäftsfall
                    gf.GFgfnummer = A_BO.GetNewRecordID("GF")

                    ' -----------------------------------
                    '  neue Mail neuen GF zuordnen
                    ' -----------------------------------

                    '  Empfängereinlesung:  vor Body notwendig = Doku-Eintragung
                    Try
                        '  Initialisieren Empfänger-Tabelle
                        gfVtl.GFVgfnummer = gf.GFgfnummer

                        '  liest:  GFVadnr   GFVverteiler  
                        gfVtl.GFVadnr = Adressat.ADadnr

                        '  schreiben:
                        '  gfVtl.GFVsort()   GFVzuskennz 
                        gfVtl.GFVsort = ADRESSE.GetF_ADsube(gfVtl.GFVadnr, False)
                        gfVtl.GFVzuskennz = "P"        ' Partner
                        gfVtl.GFVkopie = 0            ' an 
                        PrintLog("Ordner", ("Name   : " & gfVtl.GFVsort))

                        ' --------------------
                        '  Schreiben GFALL_VTL
                        ' --------------------
                        If gfVtl.Insert_GFALL_VTL_nocheck(gfVtl) = False Then
                            PrintLog("Ordner", "-Error bei Insert_GFALL_VTL (insert 1.Record)")
                            GoTo DISPOSE
                        Else
                            ' --------------------------------------------------------------
                            '  Eintrag Kopieverteiler + Verteilertext Karte
                            ' --------------------------------------------------------------
                            Kopieverteiler_schreiben(gfVtl)
                        End If
                    Catch ex As Exception
                        '  Geschäftsfall
                        MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write GFALL_VTL ...")
                        PrintLog("Ordner", ("-Except:Writing GFALL_VTL (1) - " & ex.ToString))

                        ' Geschäftsfall_löschen is called with the case number and 0 to remove
                        ' what was already written under that number. The same call follows each
                        ' later failure.
                        A_BO.Geschäftsfall_löschen(gf.GFgfnummer, 0)

                        ' --- Set BeschlussLog - Delete unterdrücken !!!
                        bMsgbeschlussLogDelete = True

                        GoTo DISPOSE
                    End Try


                    '  weitere Empfänger
                    Try
                        ' The loop runs only when there are two or more recipients. It walks
                        ' them from index 1 for incoming mail, and from index 2 for outgoing
                        ' mail, whose first recipient is the counterpart written above. With a
                        ' single recipient, no row is added here.
                        If evalMail.Recipients.Count > 1 Then
                            Dim x As Integer

                            PrintLog("Ordner", ("Anzahl Empfänger = " & evalMail.Recipients.Count))

                            For x = If(mailSende, 2, 1) To evalMail.Recipients.Count
                                Dim recvAdresse As String
                                Dim Name As String

                                PrintLog("Ordner", ("Recv " & Format(x, "00") & ": " & evalMail.Recipients(x).Address))
                                PrintLog("Ordner", ("Name " & Format(x, "00") & ": " & evalMail.Recipients(x).Name))

                                recvAdresse = evalMail.Recipients(x).Address
                                Name = evalMail.Recipients(x).Name

                                '  --- Adresse steckt in sondarzeichenzeichnet <> ---
                                If Left(recvAdresse, 1) = "'" Then
                                    recvAdresse = recvAdresse.Substring(1, recvAdresse.Length - 2)
                                End If

                                '  clean name
                                If Len(Name) > 0 Then
                                    Name = Name.Replace("'", "")
                                End If

                                '  Initialisieren Empfänger-Tabelle
                                gfVtl.GFVgfnummer = gf.GFgfnummer

                                '  liest:  GFVadnr   GFVverteiler                 
                                gfVtl.GFVadnr = ADRESSE.GetF_ADadnr(recvAdresse, Name)

                                ' A recipient whose address is not found is retried through the
                                ' MAPI field at the same index x on a SafeMailItem. The address
                                ' from that field is cleaned of quotes and looked up again.
                                If gfVtl.GFVadnr = 0 Then
                                    ' --------------------------------------------------
                                    '  dont write if sender is not in db
                                    ' --------------------------------------------------
                                    Trace.WriteLine("nicht gefunden: " & recvAdresse)

                                    ' --- Sonderfall - exch-kraut
                                    Try
                                        Dim poSafeMailItem As Object
                                        poSafeMailItem = CreateObject("Redemption.SafeMailItem")

                                        poSafeMailItem.Item = evalMail

                                        ' --- versuch 2
                                        Try
                                            Trace.WriteLine("MAIL: " & poSafeMailItem.Recipients.Item(x).Fields(&H39FE001E))

                                            recvAdresse = poSafeMailItem.Recipients.Item(x).Fields(&H39FE001E)
                                            If Len(recvAdresse) > 0 Then
                                                recvAdresse = recvAdresse.Replace("'", "")
                                            End If

                                            gfVtl.GFVadnr = ADRESSE.GetF_ADadnr(recvAdresse, Name)
                                        Catch ex2 As Exception
                                            Trace.WriteLine("Fehler bei Zugriff auf &H39FE001E :" & ex2.ToString)
                                        End Try

                                        poSafeMailItem = Nothing
                                    Catch ex As Exception
                                        PrintLog("Ordner", ("* Error resolving EX:" + ex.ToString))
                                    End Try
                                End If


                                PrintLog("Ordner", ("Adresse: " & recvAdresse & " | Name: " & Name))
                                ' Unlike the counterpart, an unknown extra recipient never gets a
                                ' new address. If both lookups return 0, no row is written for it
                                ' and the loop continues.
                                If gfVtl.GFVadnr <> 0 Then
                                    '  schreiben:
                                    '  gfVtl.GFVsort()   GFVzuskennz 
                                    gfVtl.GFVsort = ADRESSE.GetF_ADsube(gfVtl.GFVadnr, False)
                                    gfVtl.GFVzuskennz = "P"        ' Partner
                                    gfVtl.GFVkopie = 0             ' an
                                    PrintLog("Ordner", ("Name " & Format(x, "00") & ": " & gfVtl.GFVsort))

                                    ' --------------------------------------------------------------
                                    '  Schreiben GFALL_VTL
                                    ' --------------------------------------------------------------
                                    If gfVtl.Insert_GFALL_VTL_nocheck(gfVtl) = False Then
                                        PrintLog("Ordner", "-Error bei Insert_GFALL_VTL (insert weitere)")
                                        ' A failed insert of an extra recipient removes the whole
                                        ' case, including the counterpart row written before the
                                        ' loop.
                                        A_BO.Geschäftsfall_löschen(gf.GFgfnummer, 0)
                                        ' --- Set BeschlussLog - Delete unterdrücken !!!
                                        bMsgbeschlussLogDelete = True
                                        GoTo DISPOSE
                                    Else
                                        ' --------------------------------------------------------------
                                        '  Eintrag Kopieverteiler + Verteilertext Karte
                                        ' --------------------------------------------------------------
                                        Kopieverteiler_schreiben(gfVtl)
                                    End If
                                End If
                            Next
                        End If
                    Catch ex As Exception
                        MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write GFALL_VTL (2) ...")
                        PrintLog("Ordner", ("-Except:Writing GFALL_VTL (2) - " & ex.ToString))

                        A_BO.Geschäftsfall_löschen(gf.GFgfnummer, 0)

                        ' --- Set BeschlussLog - Delete unterdrücken !!!
                        bMsgbeschlussLogDelete = True

                        GoTo DISPOSE
                    End Try


                    ' -------------------
                    '  lookup Geschäftsfall
                    ' -------------------
                    Trace.WriteLine("Ordner" & vbTab & "... GFALL_VTL fertig geschrieben")

                    ' **** Dispose(gfVtl) *****
                    gfVtl = Nothing

                    Trace.WriteLine("Ordner" & vbTab & "... Body aufbereiten")
                    With gf

                        .GFprojektnr = SelProjektfolder.USFprojektnr

                        ' -------------------
                        '  eMail-Betreff: 
                        ' -------------------
                        '  Bezeich Geschäftsfall (100)
                        .GFbezeichnung = LTrim(Left(evalMail.Subject, 100))

                        If applicationObject.Version > "12" And gf.GFbezeichnung = "" Then
                            If Len(evalMail.TaskSubject) > 0 Then
                                .GFbezeichnung = LTrim(Left(evalMail.TaskSubject, 100))
                            End If
                        End If

                        .GFdatum = Date.Now
                        '  LookupBody:   GFbemerkung
                        .GFbemerkung = Extract_Bodytext(evalMail)

                        ' --------------------
                        '  eMail Eingang-Daten
                        ' --------------------
                        .GFdatum = evalMail.ReceivedTime

                        '  Mail Eingang-Dokuvorlage
                        .GFgfvorlagenr = -2
                        .GFvbez = "eMail"

                        If mailSende = True Then
                            .GFgfvorlagenr = -3
                            .GFvbez = "eMail Out"
                        End If
                        .GFsortierung = "0"
                        .GFkategorie = "0"
                        .GFklasse = "0"
                        .GFkvertragsnr = 0
                        .GFmvertragsnr = 0
                        .GFmangelId = 0
                    End With

                    PrintLog("Ordner", ("GFall " & CStr(gf.GFgfnummer) & " | " & CStr(gf.GFbezeichnung)))
                Catch ex As Exception
                    '  Geschäftsfall
                    MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: GFALL_DTL ...")
                    PrintLog("Ordner", ("-Except:GFALL-Eingabe - " & ex.ToString))
                    ' An exception anywhere while the recipients or case fields are built removes
                    ' the case number's rows and exits.
                    A_BO.Geschäftsfall_löschen(gf.GFgfnummer, 0)

                    ' --- Set BeschlussLog - Delete unterdrücken !!!
                    bMsgbeschlussLogDelete = True

                    GoTo DISPOSE
                End Try


                ' ------------------------------------------------------
                '  Step 2:  Objektzuordnung System + Voricht Kopie-Verteiler 
                '           ergibt neuen Geschäftsfall + neue Journal-Eintragung 
                ' ------------------------------------------------------
                ' ----------------------
                '  Lookup FILE + STORE
                ' ----------------------
                sy = New MIVILOR

                Try
                    ' -------------------------
                    '  vermeiden von err in vbs
                    ' -------------------------
                    If Len(evalMail.EntryID) > 32 Then
                        strMsgFile = syKonstanten.gUserApplPath & "\temp\" & evalMail.EntryID.Substring(evalMail.EntryID.Length - 20) & ".msg"
                    Else
                        strMsgFile = syKonstanten.gUserApplPath & "\temp\" & evalMail.EntryID & ".msg"
                    End If

                    '  Create Verzeichniss    d:\pelvetor_var\temp\
                    IO.Directory.CreateDirectory(syKonstanten.gUserApplPath & "\temp")

                    '  --- convert *.oft --- oder in span_MailNewDoku
                    evalMail.SaveAs(strMsgFile)

                    ' --- dreckskraut: ohnehin geändert in SPAN_neueMailDoku
                    Dim objRDOSession As Object = CreateObject("Redemption.RDOsession")

                    Dim rdoMessage As Object = Nothing
                    Try
                        rdoMessage = objRDOSession.GetMessageFromMsgFile(strMsgFile)
                        rdoMessage.Fields("http://schemas.microsoft.com/mapi/proptag/0x0E1F000B") = True
                        rdoMessage.Save()
                    Finally
                        ' Each COM release has its own Try, so a failure releasing the message
                        ' does not stop the session from being released.
                        Try
                            If rdoMessage IsNot Nothing Then System.Runtime.InteropServices.Marshal.ReleaseComObject(rdoMessage)
                        Catch ex2 As Exception
                        End Try
                        Try
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(objRDOSession)
                        Catch ex2 As Exception
                        End Try
                    End Try
                Catch ex As Exception
                    '  Geschäftsfall
                    MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Save as ...")
                    PrintLog("Ordner", ("-Except:Mail speichern - " & ex.ToString))
                    A_BO.Geschäftsfall_löschen(gf.GFgfnummer, 0)

                    ' --- Set BeschlussLog - Delete unterdrücken !!!
                    bMsgbeschlussLogDelete = True

                    GoTo DISPOSE
                End Try

                ' FileInfo points at the temp .msg file. Its length and extension fill the store
                ' row below.
                Dim fi As New System.IO.FileInfo(strMsgFile)  '  FILE !!

                Try
                    '  --------------------
                    '  Titel---> Filename
                    '  --------------------
                    docTitel = gf.GFbezeichnung

                    '  ----- cleanup weird chars -----
                    docTitel = System.Text.RegularExpressions.Regex.Replace(docTitel, "\n|[^\w\d\s]", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase)

                    ' ------------------------------------------
                    '   neuer Sequential-Key ---> Doc-Filename
                    ' ------------------------------------------
                    storeId = A_BO.GetNewRecordID("ST")

                    DocFilename = VELLENIA.syFunktionen.CreateFileName(0, gf.GFgfnummer, storeId, "GF", docTitel) & ".msg"

                    '  Abspeichern in modified filename
                    DocFullpath = syKonstanten.gFilePath & DocFilename
                    Trace.WriteLine("SavedMsgFile=" + strMsgFile)
                    Trace.WriteLine("DocAblage=" + DocFullpath)

                    FileCopy(strMsgFile, DocFullpath)
                Catch ex As Exception
                    '  Geschäftsfall
                    MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Filecopy ...")
                    PrintLog("Ordner", "-Except:Mailfile Copy - " & ex.ToString)
                    fi = Nothing
                    A_BO.Geschäftsfall_löschen(gf.GFgfnummer, 0)
                    ' --- Set BeschlussLog - Delete unterdrücken !!!
                    bMsgbeschlussLogDelete = True

                    GoTo DISPOSE
                End Try


                Try
                    ' -------------------
                    '  Write STORE-Table
                    ' -------------------
                    sy.STstoreid = storeId
                    sy.SThnr = 1
                    ' The store title prefers the raw subject, cut to 100 characters. If that is
                    ' empty, it uses the case label, which may have come from the task subject.
                    sy.STtitel = Left$(evalMail.Subject, 100)
                    If sy.STtitel = "" Then
                        sy.STtitel = gf.GFbezeichnung
                    End If
                    sy.STdatum = Now
                    sy.STfileorig = strMsgFile
                    sy.STfilename = DocFilename
                    sy.STfilesize = fi.Length
                    ' The leading dot is dropped from the extension. Since the temp file always
                    ' ends in ".msg", this gives "msg".
                    sy.STfiletype = fi.Extension.Substring(1, (Len(fi.Extension) - 1))

                    '  *** access -> system-width BO
                    If sy.Insert_MIVILOR(sy) = False Then
                        PrintLog("Ordner", "-Error bei Insert_MIVILOR")
                        A_BO.Geschäftsfall_löschen(gf.GFgfnummer, 0)
                        ' --- Set BeschlussLog - Delete unterdrücken !!!
                        bMsgbeschlussLogDelete = True

                        GoTo DISPOSE
                    End If
                Catch ex As Exception
                    '  Geschäftsfall
                    MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write miviLor ...")
                    PrintLog("Ordner", "-Except:Writing MIVILOR - " & ex.ToString)
                    A_BO.Geschäftsfall_löschen(gf.GFgfnummer, 0)
                    ' --- Set BeschlussLog - Delete unterdrücken !!!
                    bMsgbeschlussLogDelete = True

                    GoTo DISPOSE
                End Try


                '  --------------------------------------------
                '  GFALL: to check if com or locfile is parsed
                '  --------------------------------------------
                gf.GFfiletype = sy.STfiletype

                '  ACHTUNG: GFAvorlage + GFAform --- liefert *.MSG ---> BeschlussLog (neues Doku) 
                gf.GFAart = "E"
                ' The temp file named here is deleted at DISPOSE. Anything that reads GFAvorlage
                ' must therefore use it while this method is still running.
                gf.GFAvorlage = strMsgFile     ' Mailname im tmp-Verzeichnis
                gf.GFAjournal = -1
                gf.GFAstoreid = storeId


                ' ------------------------------------------------
                '  Write Geschäftsfall (gf)
                ' ------------------------------------------------
                Try
                    ' The case row is written only after its recipient rows, the document copy and
                    ' the store row. A false result or exception removes the case number's rows.
                    If gf.Insert_GFALL(gf) = False Then
                        PrintLog("Ordner", "-Error bei Insert_GFALL")
                        A_BO.Geschäftsfall_löschen(gf.GFgfnummer, 0)
                        ' --- Set BeschlussLog - Delete unterdrücken !!!
                        bMsgbeschlussLogDelete = True

                        GoTo DISPOSE
                    End If
                Catch ex As Exception
                    '  Geschäftsfall
                    MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write GFALL ...")
                    PrintLog("Ordner", "-Except:Writing GFALL - " & ex.ToString)
                    A_BO.Geschäftsfall_löschen(gf.GFgfnummer, 0)
                    ' --- Set BeschlussLog - Delete unterdrücken !!!
                    bMsgbeschlussLogDelete = True

                    GoTo DISPOSE
                End Try


                ' -----------------------
                '  abspeichern eml-logfile
                ' ----------------------
                eML.EMLfolder = SelProjektfolder.USFfolder
                ' The log row records the folder, EntryID, project and case number. It is the
                ' record the EMLlog branch above reads when the same mail is added again.
                eML.EMLid = EntryID
                eML.EMLprojektnr = SelProjektfolder.USFprojektnr
                eML.EMLgfnummer = gf.GFgfnummer

                ' ------------------------------------------
                '  Write emlLog
                ' ------------------------------------------
                eML.Insert_EMLlog(eML)
            End If


' DISPOSE is reached by normal completion and by every GoTo above. Each step has its own Try, so
' one failing release does not skip the temp file deletion or the disconnect.
DISPOSE:
            '  --------------------------------------------
            '  DISPOSE-Table-Objekte (NO cls for "Items" !!!)
            '  --------------------------------------------
            Try
                '  Table cleanup
                '  -------------
                gfVtl = Nothing
            Catch ex As Exception
            End Try
            Try
                gf = Nothing
            Catch ex As Exception
            End Try
            Try
                sy = Nothing
            Catch ex As Exception
            End Try
            Try
                eML = Nothing
            Catch ex As Exception
            End Try
            Try
                SelProjektfolder = Nothing
            Catch ex As Exception
            End Try
            Try
                Adressat = Nothing
            Catch ex As Exception
            End Try


            ' ----------------------------
            '  RELEASE-Prozedurobjekte - speicherschonend
            ' ----------------------------
            evalMail = Nothing

            ' -----------
            '  RemoveTMP
            ' -----------
            If strMsgFile <> "" Then syFunktionen.FileDelete(strMsgFile)


            ' ------------------------------------
            '  DB-Connection - abfangen (Dispatch)
            ' ------------------------------------
            Try
                ' ----------------
                '  DBDisConnect()
                ' ----------------
                ClosePelvetorDB("Ordner")
                ' ClosePelvetorDB runs on every path through DISPOSE, including early exits for
                ' unlinked folders or a failed connect.
                PrintLog("Ordner", "Ende")
            Catch ex As Exception
            End Try


        Catch ex As Exception
            '  Error-Check
            PrintLog("Ordner", "ERROR: " + ex.ToString)
            ' Exceptions that escape the inner handlers skip DISPOSE, so the temp file deletion
            ' and the disconnect are repeated here. This handler does not call
            ' Geschäftsfall_löschen.
            Try
                If strMsgFile <> "" Then syFunktionen.FileDelete(strMsgFile)
            Catch ex2 As Exception
            End Try
            Try
                ClosePelvetorDB("Ordner")
            Catch ex2 As Exception
            End Try
        End Try

    End Sub


End Class
