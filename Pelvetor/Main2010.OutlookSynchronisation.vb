' Synchronises the current Windows user's address records from the database into an Outlook
' contacts folder through late-bound COM calls, which is why Option Strict is off.
' SynchOutlook_run first opens a thread connection and reads the user's settings, then picks its
' source. The source is either every address changed since the last regular run (or in the last 30
' days), or, in the per-user mode, a BENUTZER_AD list rebuilt from the user's groups as rows
' marked USAmanuell 'A'. It then attaches to or starts Outlook, finds the target folder and
' creates, updates or deletes one contact per address, matched by the address number kept in
' User1. In the per-user mode it finally removes contacts that are no longer assigned, and it
' deletes the 'A' rows both before and after the run so that only manual assignments persist
' between runs.
Option Strict Off

Imports Microsoft.Win32
Imports GBO
Imports GBO.Termine
#If EARCHIV Then
Imports GBO.Archiv
#End If
Imports GBO.Faktura
Imports GBO.Telefonie
Imports System.Data.SqlClient


Partial Public Class Main2010
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one full synchronisation pass. It reads and writes the form fields SynchOutlookFolder,
    ''' OLsynchALLE and SynchOutlookRegularRun, and all database work goes through
    ''' VELLENIA.syKonstanten.gCnnThread. Failures end in a message box or event-log entry and an
    ''' early return rather than an exception to the caller.
    ''' </summary>
    Private Sub SynchOutlook_run()
        Dim i As Long
        Dim j As Long
        Dim k As Long
        ' Batch size for one Outlook session; the counter k below is compared against it to log
        ' off and reconnect during long runs.
        Dim lngIOLcount As Long = CLng(250)
        Dim olAdressen As New GBO.ADRESSEListe
        Dim olGruppen As New GBO.BENUTZER_GRPListe
        Dim olGruppe As New GBO.BENUTZER_GRP
        Dim olKontaktListe As New GBO.BENUTZER_ADListe
        Dim olKontakt As New GBO.BENUTZER_AD
        Dim olMitglied As New GBO.GRUPPE_MBRListe
        Dim olMBR As New GBO.GRUPPE_MBR
        Dim olStatus As New GBO.TOP_STATUSListe
        Dim olProjekte As New GBO.PROJEKT_ADListe
        Dim lngAdressen As Long
        ' Late-bound Outlook application and MAPI namespace, typed as Object so that property and
        ' method calls are resolved at run time.
        Dim objOutlook As Object = Nothing
        Dim objNameSpace As Object = Nothing

        Try
            System.Diagnostics.Trace.WriteLine("OLSYNCH:" & vbTab & "START " & Now.ToShortTimeString & vbTab & VELLENIA.syKonstanten.gDBsql & "|" & VELLENIA.syKonstanten.gDB)

            ' Separate connection object for this background pass; it is disconnected only at the
            ' end of the successful path.
            Dim olCnnThread As New VELLENIA.dbConnectionThread()

            '++++++++++++++++++++++++++++++++++++++++++
            ' Datenbank anmelden
            '++++++++++++++++++++++++++++++++++++++++

            olCnnThread.Connect(VELLENIA.syKonstanten.gDB, VELLENIA.syKonstanten.gDBsql)

            ' Checks the shared gCnnThread rather than olCnnThread itself; if it is not open, the
            ' run stops before any table is touched.
            If VELLENIA.syKonstanten.gCnnThread.State <> ConnectionState.Open Then
                MessageBox.Show("Datenbank »Pelvetor.mdb« konnte nicht geöffnet werden" & vbNewLine & vbNewLine & "ConnectionString:" & VELLENIA.syKonstanten.gCnnThread.ConnectionString.Replace("Password=<password>", ""), "Datenbankfehler", MessageBoxButtons.RetryCancel, MessageBoxIcon.Warning)
                Exit Sub
            End If

            '++++++++++++++++++++++++++++++++++++++++++++++++
            ' Max.Anzahl 250 Elemente pro Synchvorgang 
            ' wegen Outlook-Thread-Terminierung 
            ' ab 255 Elementen
            '++++++++++++++++++++++++++++++++++++++++++++++++

            Dim olUser As New GBO.BENUTZER
            ' The user record for the current Windows user supplies the target folder name and the
            ' selection flag that decides the mode.
            olUser = olUser.Read_BENUTZER(VELLENIA.syKonstanten.gWinUser, VELLENIA.syKonstanten.gCnnThread)
            SynchOutlookFolder = olUser.USRcontactFolder
            ' 'J' switches to the all-addresses mode. The flag is only ever set to True here, so a
            ' False value comes from the field's prior state.
            If olUser.USRcontactSelect = "J" Then
                OLsynchALLE = True
            End If

            System.Diagnostics.Trace.WriteLine("OLSYNCH:" & vbTab & "Ordner: " & SynchOutlookFolder)
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            ' Synchronisierung der Kontakte
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

            olGruppen.Load_BENUTZER_GRP_Liste("", "WHERE USGbenutzer ='" & Replace(VELLENIA.syKonstanten.gWinUser, "'", "''") & "'", VELLENIA.syKonstanten.gCnnThread)
            ' Loaded before the delete below; in per-user mode the list is reloaded after the
            ' group rows are regenerated, so the contents of this first load are replaced.
            olKontaktListe.Load_BENUTZER_AD_Liste("", "WHERE USAbenutzer = '" & Replace(VELLENIA.syKonstanten.gWinUser, "'", "''") & "'", VELLENIA.syKonstanten.gCnnThread)
            ' Removes only the user's automatic assignments (USAmanuell 'A') and keeps manual
            ' rows. The group loop below regenerates the automatic ones, so they always reflect
            ' the current group memberships.
            GBO.A_BO.Delete_ALL("BENUTZER_AD", "USAbenutzer = '" & Replace(VELLENIA.syKonstanten.gWinUser, "'", "''") & "' AND USAmanuell='A'", VELLENIA.syKonstanten.gCnnThread)

            System.Diagnostics.Trace.WriteLine("OLSYNCH:" & vbTab & "Kontakte aktualisieren")

            If OLsynchALLE = False Then

                ' Builds one 'A' assignment per address reachable through each of the user's
                ' groups, with the group name prefix selecting the source table. The lists are
                ' 1-based.
                For i = 1 To olGruppen.Count_BENUTZER_GRP
                    olGruppe = olGruppen.Get_BENUTZER_GRP(i)


                    If olGruppe.USGgruppe.StartsWith("##") Then
                        ' '##' groups carry a status value after the prefix. For example, group
                        ' '##X' in project 12 loads TOP_STATUS rows with TSTprojektnr 12 and
                        ' TSTvkstatus 'X' and assigns each TSTadnr.
                        olStatus.Load_TOP_STATUS_Liste("", "WHERE TSTprojektnr = " & olGruppe.USGprojektnr & " AND TSTvkstatus = '" & Replace(olGruppe.USGgruppe.Substring(2), "'", "''") & "'", VELLENIA.syKonstanten.gCnnThread)
                        If olStatus.Count_TOP_STATUS > 0 Then
                            For j = 1 To olStatus.Count_TOP_STATUS
                                olKontakt.USAbenutzer = olGruppe.USGbenutzer
                                olKontakt.USAadnr = olStatus.Get_TOP_STATUS(j).TSTadnr
                                olKontakt.USAmanuell = "A"
                                ' The same olKontakt object is refilled and inserted for every
                                ' row; only its three fields are set each time.
                                olKontakt.Insert_BENUTZER_AD(olKontakt, VELLENIA.syKonstanten.gCnnThread)
                            Next
                        End If
                    ElseIf olGruppe.USGgruppe.StartsWith("**") Then
                        ' '**' groups assign every address of the project, loaded with the extra
                        ' "A" argument.
                        olProjekte.Load_PROJEKT_AD_Liste("", "WHERE PJAprojektnr = " & olGruppe.USGprojektnr, VELLENIA.syKonstanten.gCnnThread, "A")
                        If olProjekte.Count_PROJEKT_AD > 0 Then
                            For j = 1 To olProjekte.Count_PROJEKT_AD
                                olKontakt.USAbenutzer = olGruppe.USGbenutzer
                                ' Prefers the second address number when it is positive; a zero or
                                ' negative PJAadnr2 falls back to PJAadnr.
                                If olProjekte.Get_PROJEKT_AD(j).PJAadnr2 > 0 Then
                                    olKontakt.USAadnr = olProjekte.Get_PROJEKT_AD(j).PJAadnr2
                                Else
                                    olKontakt.USAadnr = olProjekte.Get_PROJEKT_AD(j).PJAadnr
                                End If
                                olKontakt.USAmanuell = "A"
                                olKontakt.Insert_BENUTZER_AD(olKontakt, VELLENIA.syKonstanten.gCnnThread)
                            Next
                        End If
                    Else
                        ' Any other group name is a member group identified by project, group and
                        ' main group, and each member's GRMadnr is assigned. Quotes are doubled in
                        ' every string literal built into these filters.
                        olMitglied.Load_GRUPPE_MBR_Liste("", "WHERE GRMprojektnr = " & olGruppe.USGprojektnr & " AND GRMgruppe = '" & Replace(olGruppe.USGgruppe, "'", "''") & "' AND GRMhgruppe = '" & Replace(olGruppe.USGhgruppe, "'", "''") & "'", VELLENIA.syKonstanten.gCnnThread)
                        If olMitglied.Count_GRUPPE_MBR > 0 Then
                            For j = 1 To olMitglied.Count_GRUPPE_MBR
                                olMBR = olMitglied.Get_GRUPPE_MBR(j)

                                olKontakt.USAbenutzer = olGruppe.USGbenutzer
                                olKontakt.USAadnr = olMBR.GRMadnr
                                olKontakt.USAmanuell = "A"
                                olKontakt.Insert_BENUTZER_AD(olKontakt, VELLENIA.syKonstanten.gCnnThread)
                            Next
                        End If
                    End If
                Next
            End If

            If OLsynchALLE = True Then
                ' A timestamp beyond the threshold means an earlier regular run took place, so
                ' only addresses whose ADaeda is at or after it are loaded. For example, a last
                ' run at 09:15 today loads only the rows changed since 09:15.
                If SynchOutlookRegularRun > #1/1/1902# Then
                    System.Diagnostics.Trace.WriteLine("OLSYNCH:" & vbTab & "ab " & SynchOutlookRegularRun.ToShortDateString & " " & SynchOutlookRegularRun.ToShortTimeString)
                    ' 'S' selects SQL Server syntax with a quoted dd.MM.yyyy string, and anything
                    ' else uses the #MM/dd/yyyy# literal form. Both are formatted with the
                    ' invariant culture, so the separators do not depend on the machine's locale.
                    If VELLENIA.syKonstanten.gDBsql = "S" Then
                        olAdressen.Load_ADRESSE_Liste("", "WHERE ADRESSE.ADaeda >= '" & SynchOutlookRegularRun.ToString("dd.MM.yyyy HH:mm:ss", System.Globalization.DateTimeFormatInfo.InvariantInfo) & "'", VELLENIA.syKonstanten.gCnnThread)
                    Else
                        olAdressen.Load_ADRESSE_Liste("", "WHERE ADRESSE.ADaeda >= " & SynchOutlookRegularRun.ToString("#MM/dd/yyyy HH:mm:ss#", System.Globalization.DateTimeFormatInfo.InvariantInfo), VELLENIA.syKonstanten.gCnnThread)
                    End If
                    ' The timestamp advances as soon as the query runs, before Outlook is
                    ' contacted, so a run that stops later still moves the window forward.
                    SynchOutlookRegularRun = Now
                Else
                    ' Without an earlier regular run, the window is the last 30 days counted from
                    ' now.
                    System.Diagnostics.Trace.WriteLine("OLSYNCH:" & vbTab & "ab " & DateAdd(DateInterval.Day, -30, Now).ToShortDateString & " " & DateAdd(DateInterval.Day, -30, Now).ToShortTimeString)
                    SynchOutlookRegularRun = Now
                    If VELLENIA.syKonstanten.gDBsql = "S" Then
                        olAdressen.Load_ADRESSE_Liste("", "WHERE ADRESSE.ADaeda >= '" & DateAdd(DateInterval.Day, -30, Now).ToString("dd.MM.yyyy HH:mm:ss", System.Globalization.DateTimeFormatInfo.InvariantInfo) & "'", VELLENIA.syKonstanten.gCnnThread)
                    Else
                        olAdressen.Load_ADRESSE_Liste("", "WHERE ADRESSE.ADaeda >= " & DateAdd(DateInterval.Day, -30, Now).ToString("#MM/dd/yyyy HH:mm:ss#", System.Globalization.DateTimeFormatInfo.InvariantInfo), VELLENIA.syKonstanten.gCnnThread)
                    End If
                End If
                lngAdressen = olAdressen.Count_ADRESSE
            Else
                ' Reloads the user's assignments after the regeneration, so the list holds the
                ' manual rows plus the fresh 'A' rows.
                olKontaktListe.Load_BENUTZER_AD_Liste("", "WHERE USAbenutzer = '" & Replace(VELLENIA.syKonstanten.gWinUser, "'", "''") & "'", VELLENIA.syKonstanten.gCnnThread)
                lngAdressen = olKontaktListe.Count_BENUTZER_AD
            End If

            System.Diagnostics.Trace.WriteLine("OLSYNCH:" & vbTab & "Outlook connecten ...")

            Try
                ' Attaches to a running Outlook. The error raised when none is running is
                ' swallowed, and CreateObject then starts a new instance.
                objOutlook = GetObject(, "Outlook.Application")
            Catch objEx As System.Exception
            End Try

            If objOutlook Is Nothing Then
                objOutlook = CreateObject("Outlook.Application")
            End If

            If objOutlook Is Nothing Then
                VELLENIA.syFunktionen.WriteToEventLog("OLSYNCH: Outlook konnte nicht instanziert werden", "Pelvetor", EventLogEntryType.Error, "Application")
                Exit Sub
            End If

            ' The Logon here is paired with the Logoff calls at the end of the run and in the
            ' error handlers.
            objNameSpace = objOutlook.GetNamespace("MAPI")
            objNameSpace.Logon()

            Dim ContactFolderTemp As Object
            Dim objOutlookItem As Object

            ' FindContactFolder receives the namespace's top-level folders; a Nothing result ends
            ' the run with an event-log entry naming SynchOutlookFolder.
            ContactFolderTemp = FindContactFolder(objNameSpace.Folders)

            If ContactFolderTemp Is Nothing Then
                VELLENIA.syFunktionen.WriteToEventLog("OLSYNCH: Kontaktordner >" & SynchOutlookFolder & "< konnte nicht gefunden werden", "Pelvetor", EventLogEntryType.Error, "Application")
                Exit Sub
            End If

            k = 0

            System.Diagnostics.Trace.WriteLine("OLSYNCH:" & vbTab & "Kontakte synchronisieren ...")

            ' One iteration per source row; j indexes either olAdressen or olKontaktListe
            ' depending on the mode, and lngAdressen was taken from the matching list.
            For j = 1 To lngAdressen
                k = k + 1
                ' k counts the items handled in the current Outlook session. Items 1 to 250 raise
                ' k to 250. At item 251, k becomes 251, is reset to 0 and Outlook is reconnected
                ' before that item is processed, so the next reconnect comes at item 502.
                If k > lngIOLcount Then
                    k = 0
                    Try
                        ' All Outlook references are dropped and GC.Collect is forced so the COM
                        ' wrappers can be released before reconnecting. Errors are swallowed; if
                        ' the folder is not found again, ContactFolderTemp stays Nothing and the
                        ' next Find fails inside the item handler below, which ends the run.
                        ContactFolderTemp = Nothing
                        objOutlookItem = Nothing
                        objOutlook = Nothing
                        objNameSpace.Logoff()
                        objNameSpace = Nothing
                        GC.Collect()

                        Try
                            objOutlook = GetObject(, "Outlook.Application")
                        Catch objEx As System.Exception
                        End Try
                        If objOutlook Is Nothing Then
                            objOutlook = CreateObject("Outlook.Application")
                        End If
                        objNameSpace = objOutlook.GetNamespace("MAPI")
                        objNameSpace.Logon()
                        ContactFolderTemp = FindContactFolder(objNameSpace.Folders)
                    Catch ex As System.Exception
                    End Try
                    System.Diagnostics.Trace.WriteLine("OLSYNCH:" & vbTab & "Kontakte synchronisieren (250 verarbeitet)")
                End If

                Dim olAdresse As New GBO.ADRESSE

                '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                ' Anfuegen der relevanten Memberadressen
                '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

                If OLsynchALLE = True Then
                    ' The list row supplies only ADadnr; the record used below comes from
                    ' Read_ADRESSE.
                    olAdresse = olAdressen.Get_ADRESSE(j)
                    olAdresse = olAdresse.Read_ADRESSE(olAdresse.ADadnr, VELLENIA.syKonstanten.gCnnThread)
                Else
                    olKontakt = olKontaktListe.Get_BENUTZER_AD(j)
                    olAdresse = olAdresse.Read_ADRESSE(olKontakt.USAadnr, VELLENIA.syKonstanten.gCnnThread)
                    ' In per-user mode, an assignment whose address no longer exists is skipped
                    ' without touching Outlook.
                    If olAdresse Is Nothing Then
                        Continue For
                    End If
                End If

                Try
                    ' The trace write sits inside the Try, so a failure here reaches the same
                    ' handler as the Outlook calls.
                    System.Diagnostics.Trace.WriteLine("OLSYNCH:" & vbTab & olAdresse.ADsube)

                    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    ' Posten auf dem lokalen PC wird nach eigener Adresse-ID gesucht
                    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

                    objOutlookItem = ContactFolderTemp.Items.Find("[User1] = '" & olAdresse.ADadnr & "'")

                    ' Find matches on User1, which holds the address number written below; Nothing
                    ' means no contact exists yet for this address.
                    If objOutlookItem Is Nothing Then

                        ' Addresses flagged ADloek '*' are never created, so an absent contact for
                        ' a deleted address needs no action.
                        If Not olAdresse.ADloek = "*" Then
                            objOutlookItem = ContactFolderTemp.Items.Add
                        Else
                            Continue For ' Nächster Posten
                        End If

                    End If

                    With objOutlookItem

                        ' An existing contact whose address is flagged deleted is removed and is
                        ' not saved.
                        If olAdresse.ADloek = "*" Then
                            .delete()
                            Continue For
                        Else
                            ' Every phone and extra e-mail field is blanked first, so values
                            ' removed from the database since an earlier sync do not survive in
                            ' the contact; the lines below then refill them.
                            .Email2Address = ""
                            .Email3Address = ""
                            .HomeTelephoneNumber = ""
                            .Home2TelephoneNumber = ""
                            .HomeFaxNumber = ""
                            .BusinessTelephoneNumber = ""
                            .Business2TelephoneNumber = ""
                            .BusinessFaxNumber = ""
                            .MobileTelephoneNumber = ""
                            .CarTelephoneNumber = ""
                            .OtherTelephoneNumber = ""
                            .CompanyMainTelephoneNumber = ""

                            .User1 = olAdresse.ADadnr
                            .Lastname = olAdresse.ADznf1
                            .FirstName = olAdresse.ADvnf2
                            ' Title and suffix are written as code descriptions looked up in the
                            ' TITEL and TITELB code tables, not as the stored codes.
                            .Title = GBO.A_BO.LadeCodebezeichnung("TITEL", olAdresse.ADtitel, "A")
                            .Suffix = GBO.A_BO.LadeCodebezeichnung("TITELB", olAdresse.ADtitelB, "A")
                            .CompanyName = olAdresse._ADsube
                            .FileAs = olAdresse.ADznf1 & ", " & olAdresse.ADvnf2
                            .Body = olAdresse.ADbemerkung
                            .Email1Address = olAdresse.ADemail
                            ' Birthday is overwritten with a fixed value on every save. It is
                            ' replaced by the stored birth date only when the item's sensitivity
                            ' is above zero and the date lies after the lower threshold.
                            .Birthday = #1/1/4501#
                            If .sensitivity > 0 And olAdresse.ADgebdatum > #1/1/1900# Then
                                .Birthday = olAdresse.ADgebdatum
                            End If

                            ' Type 'F' records fill only the business address, from the main
                            ' fields. All other types use the main fields as the home address and
                            ' the underscore-prefixed fields as the business address. Country code
                            ' 'A' skips the country field, which then keeps its previous value.
                            If Not olAdresse.ADadtype = "F" Then

                                .HomeAddressStreet = olAdresse.ADstrasse
                                If Not olAdresse.ADland = "A" Then
                                    .HomeAddressCountry = GBO.A_BO.LadeCodebezeichnung("LAND", olAdresse.ADland, "A")
                                End If
                                .HomeAddressPostalCode = olAdresse.ADplz
                                .HomeAddressCity = olAdresse.ADort
                                .BusinessAddressStreet = olAdresse._ADstrasse
                                If Not olAdresse._ADland = "A" Then
                                    .BusinessAddressCountry = GBO.A_BO.LadeCodebezeichnung("LAND", olAdresse._ADland, "A")
                                End If
                                .BusinessAddressPostalCode = olAdresse._ADplz
                                .BusinessAddressCity = olAdresse._ADort

                            Else

                                .BusinessAddressStreet = olAdresse.ADstrasse
                                If Not olAdresse.ADland = "A" Then
                                    .BusinessAddressCountry = GBO.A_BO.LadeCodebezeichnung("LAND", olAdresse.ADland, "A")
                                End If
                                .BusinessAddressPostalCode = olAdresse.ADplz
                                .BusinessAddressCity = olAdresse.ADort

                            End If

                            .HomeTelephoneNumber = olAdresse.ADtelp
                            .HomeFaxNumber = olAdresse.ADfaxp
                            .Home2TelephoneNumber = olAdresse.ADmobil1
                            .BusinessTelephoneNumber = olAdresse.ADtelf
                            .BusinessFaxNumber = olAdresse.ADfaxf

                            ' A second mobile number is dropped when it equals the
                            ' underscore-prefixed one and the user has an assignment for ADfadnr.
                            ' For example, if both hold the same number and that assignment
                            ' exists, the mobile field stays empty. When ADmobil2 is empty,
                            ' _ADmobil2 is used instead.
                            If olAdresse.ADmobil2 <> "" Then
                                Dim olBA As New GBO.BENUTZER_AD
                                olBA = olBA.Read_BENUTZER_AD(VELLENIA.syKonstanten.gWinUser, olAdresse.ADfadnr, VELLENIA.syKonstanten.gCnnThread)
                                If Not olBA Is Nothing And olAdresse.ADmobil2 = olAdresse._ADmobil2 Then
                                    olAdresse.ADmobil2 = ""
                                End If
                                .MobileTelephoneNumber = olAdresse.ADmobil2
                            Else
                                .MobileTelephoneNumber = olAdresse._ADmobil2
                            End If

                            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                            ' zusaetzliche Email-Adressen (bis max. 3), ein weiteres BusinessPhone
                            ' und die private Mail-Adresse
                            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

                            Dim olKontakte As New GBO.AD_CIListe
                            Dim lngCI As Long
                            ' ACIart > '000' is a text comparison on three-character codes. Only
                            ' 001, 002, 003, 004 and 006 are mapped below, and other codes are
                            ' ignored. When several rows share a code, the last one loaded wins.
                            olKontakte.Load_AD_CI_Liste("", "WHERE ACIadnr = " & olAdresse.ADadnr & " AND ACIart > '000'", VELLENIA.syKonstanten.gCnnThread)

                            If olKontakte.Count_AD_CI > 0 Then

                                For lngCI = 1 To olKontakte.Count_AD_CI

                                    Dim olKontaktCI As New GBO.AD_CI
                                    olKontaktCI = olKontakte.Get_AD_CI(lngCI)

                                    If olKontaktCI.ACIart = "001" Then
                                        .OtherTelephoneNumber = olKontaktCI.ACIkontakt
                                    End If

                                    If olKontaktCI.ACIart = "002" Then
                                        .CarTelephoneNumber = olKontaktCI.ACIkontakt
                                    End If

                                    If olKontaktCI.ACIart = "003" Then
                                        .Email2Address = olKontaktCI.ACIkontakt
                                    End If

                                    If olKontaktCI.ACIart = "004" Then
                                        .Email3Address = olKontaktCI.ACIkontakt
                                    End If

                                    If olKontaktCI.ACIart = "006" Then
                                        .CompanyMainTelephoneNumber = olKontaktCI.ACIkontakt
                                    End If

                                Next

                            End If

                        End If

                        ' Save is reached only on the update path, because the delete path leaves
                        ' through Continue For.
                        .Save()

                    End With
                Catch objOUex As System.Exception
                    ' An error whose text contains this code skips only the current address, and
                    ' the loop goes on in the same Outlook session.
                    If objOUex.ToString.Contains("0x80040109") Then
                        System.Diagnostics.Trace.WriteLine("OLSYNCH:" & vbTab & "Fehler 0x80040109 bei SAVE aufgetreten")
                        Continue For
                    End If
                    ' These two codes are only traced; like any other error, they then lead to the
                    ' message and abort the run.
                    If objOUex.ToString.Contains("0x800706BE") Then
                        System.Diagnostics.Trace.WriteLine("OLSYNCH:" & vbTab & "Fehler 0x800706BE aufgetreten")
                    End If
                    If objOUex.ToString.Contains("0x800706BA") Then
                        System.Diagnostics.Trace.WriteLine("OLSYNCH:" & vbTab & "Fehler 0x800706BA aufgetreten")
                    End If
                    ' This abort path skips the final Delete_ALL and DisConnect below; leftover
                    ' 'A' rows are removed by the Delete_ALL at the start of the next run.
                    MessageBox.Show("Fehler in Hintergrundverarbeitung aufgetreten:" & vbNewLine & "Kontakt: " & olAdresse.ADsube & vbNewLine & objOUex.ToString, "Outlook-Synchronisation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    System.Diagnostics.Trace.WriteLine("OLSYNCH:" & vbTab & "Outlook disconnect ...")
                    objOutlook = Nothing
                    Try
                        ' Logoff is guarded so that a failure while disconnecting cannot escape
                        ' the handler.
                        objNameSpace.Logoff()
                    Catch
                    End Try
                    objNameSpace = Nothing
                    Exit Sub
                End Try
            Next j


            System.Diagnostics.Trace.WriteLine("OLSYNCH:" & vbTab & "Kontakte verdichten ...")
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            ' Outlook-Adressen durchforsten (alle Einträge mit User1-ID löschen,
            ' die dem Benutzer nicht mehr zugeordnet sind)
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

            If OLsynchALLE = False Then
                ' In per-user mode, every contact in the folder is checked. Counting down keeps
                ' the remaining indexes valid when Delete removes an item.
                For i = ContactFolderTemp.Items.Count To 1 Step -1

                    objOutlookItem = ContactFolderTemp.Items(i)

                    Try
                        ' Contacts with an empty User1 are left alone. Any lookup or CLng failure,
                        ' such as a non-numeric User1, is swallowed and the contact is kept.
                        If objOutlookItem.User1.Length > 0 Then
                            Dim olAdresse As New GBO.BENUTZER_AD
                            System.Diagnostics.Trace.WriteLine("OLSYNCH:" & vbTab & objOutlookItem.LastName & " " & objOutlookItem.FirstName & " " & objOutlookItem.User1)
                            ' Must run before the final Delete_ALL, because it relies on the
                            ' freshly generated 'A' rows. A contact is deleted only when neither a
                            ' manual nor an automatic assignment exists for its number.
                            olAdresse = olAdresse.Read_BENUTZER_AD(VELLENIA.syKonstanten.gWinUser, CLng(objOutlookItem.User1), VELLENIA.syKonstanten.gCnnThread)
                            If olAdresse Is Nothing Then
                                objOutlookItem.Delete()
                            End If
                        End If
                    Catch objError As System.Exception

                    End Try

                Next
            End If

            System.Diagnostics.Trace.WriteLine("OLSYNCH:" & vbTab & "Outlook disconnect ...")

            objOutlook = Nothing
            objNameSpace.Logoff()
            objNameSpace = Nothing
            ' Removes the automatic rows again, so only manual assignments remain stored between
            ' runs.
            GBO.A_BO.Delete_ALL("BENUTZER_AD", "USAbenutzer = '" & Replace(VELLENIA.syKonstanten.gWinUser, "'", "''") & "' AND USAmanuell='A'", VELLENIA.syKonstanten.gCnnThread)
            olCnnThread.DisConnect()
        Catch objERR As System.Exception
            ' Outer handler for database and connection failures; Logoff is guarded because
            ' objNameSpace may still be Nothing at this point.
            MessageBox.Show("Fehler in Hintergrundverarbeitung aufgetreten:" & vbNewLine & vbNewLine & objERR.ToString, "Outlook-Synchronisation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            System.Diagnostics.Trace.WriteLine("OLSYNCH:" & vbTab & "Outlook disconnect ...")
            objOutlook = Nothing
            Try
                objNameSpace.Logoff()
            Catch
            End Try
            objNameSpace = Nothing
            Exit Sub
        End Try
    End Sub
End Class
