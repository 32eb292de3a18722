' Converts an Outlook contact into a GBO.ADRESSE record and handles items added to sent-mail
' folders. Kontakt_speichern reads and normalizes the contact fields first, then fills the record,
' writes extra e-mail and phone values as AD_CI rows through neuACI, and hands the record to
' ValneRex.ADRESSE_DTL_new. get_Code turns a title text into a code from the shared gDTcodepos
' table, and gUSRland is the fallback country. The mail handlers put items into the shared
' MailsOut queue and start MailTimer once. Both paths do nothing while ERRflag is True.
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports Office = Microsoft.Office.Core
Imports Microsoft.Office.Tools.Outlook
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten
Imports GBO
Imports GBO.A_BO
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports Microsoft.Office.Interop.Outlook

<Microsoft.VisualStudio.Tools.Applications.Runtime.StartupObjectAttribute(0), Global.System.Security.Permissions.PermissionSet(Global.System.Security.Permissions.SecurityAction.Demand, Name:="FullTrust")>
Partial Public NotInheritable Class PelvetorAddIn
    Inherits Microsoft.Office.Tools.Outlook.OutlookAddInBase

#Region "Kontakt"

    ''' <summary>
    ''' Works in two phases: the first Try only reads and cleans the contact into local strings, and
    ''' the second builds and saves the record. If the first phase fails, the GoTo jumps past the
    ''' second, so nothing is saved for that contact.
    ''' </summary>
    Private Sub Kontakt_speichern(ByVal nContact As Outlook.ContactItem)
        Dim xVornameNachname, xNachname, xVorname, xMittelname, xFunktion, xTitelAkad, xAnrede As String
        Dim xStraße, xLand, xPLZ, xOrt, xTelefon1, xTelefon2, xHandy As String
        Dim xTelefonP1, xTelefon2P1, xFaxP As String
        Dim xEMAIL1, xEMAIL2, xEMAIL3, xNotizen, xFirma As String
        Dim xStraßeF, xLandF, xPLZF, xOrtF As String
        Dim xTelefonf1, xTelefon2f1, xFaxf, xWeb, xTelSonstige As String
        Dim xAnredecode, xTITELCode As String

        ' While ERRflag is set, the whole import is skipped, including the start and end log
        ' lines.
        If ERRflag = True Then Exit Sub

        PrintLog("Contact", Now.ToShortTimeString & " | " & Now.ToShortDateString)
        Trace.WriteLine("Contact:" & nContact.FullName)

        Try
            xNachname = CheckDBNull(nContact.LastName)
            xVorname = CheckDBNull(nContact.FirstName)
            xMittelname = CheckDBNull(nContact.MiddleName)
            xFunktion = CheckDBNull(nContact.Title)
            xNotizen = CheckDBNull(nContact.Body)
            xEMAIL1 = CheckDBNull(nContact.Email1Address)
            xEMAIL2 = CheckDBNull(nContact.Email2Address)
            xEMAIL3 = CheckDBNull(nContact.Email3Address)
            xHandy = CheckDBNull(nContact.MobileTelephoneNumber)
            xStraße = CheckDBNull(nContact.HomeAddressStreet)
            xLand = CheckDBNull(nContact.HomeAddressCountry)
            xPLZ = CheckDBNull(nContact.HomeAddressPostalCode)
            xOrt = CheckDBNull(nContact.HomeAddressCity)
            xTelefonP1 = CheckDBNull(nContact.HomeTelephoneNumber)
            xTelefon2P1 = CheckDBNull(nContact.Home2TelephoneNumber)
            xFaxP = CheckDBNull(nContact.HomeFaxNumber)
            xFirma = CheckDBNull(nContact.CompanyName)
            xStraßeF = CheckDBNull(nContact.BusinessAddressStreet)
            xLandF = CheckDBNull(nContact.BusinessAddressCountry)
            xPLZF = CheckDBNull(nContact.BusinessAddressPostalCode)
            xOrtF = CheckDBNull(nContact.BusinessAddressCity)
            xTelefonf1 = CheckDBNull(nContact.BusinessTelephoneNumber)
            xTelefon2f1 = CheckDBNull(nContact.Business2TelephoneNumber)
            xFaxf = CheckDBNull(nContact.BusinessFaxNumber)
            xWeb = CheckDBNull(nContact.WebPage)
            xTelSonstige = CheckDBNull(nContact.OtherTelephoneNumber)
            'Aufbereiten der Daten
            If Len(xNotizen) >= 1 Then xNotizen = xNotizen.Substring(0, Len(xNotizen) - 1)
            ' This removes only the exact LF CR LF CR sequence. Ordinary CRLF pairs stay. The line
            ' above has already cut the last character of the notes.
            xNotizen = Replace(xNotizen, Chr(10) & Chr(13) & Chr(10) & Chr(13), "")
            ' Double quotes in the notes become single quotes.
            xNotizen = Replace(xNotizen, Chr(34), Chr(39))

            ' For a company-only contact, the company name moves into the last name and Firma is
            ' cleared. For example, LastName "" with CompanyName "Acme" gives Nachname "Acme".
            ' Because Firma is now empty, the company block is not added to the notes below.
            If xNachname = "" And xFirma <> "" Then
                xNachname = xFirma
                xFirma = ""
            End If
            ' The business address fills in only when all four home address fields are empty.
            ' Otherwise, if both a person and a company are present, the company's name and
            ' business address are added to the top of the notes, above a "----" line.
            If xStraße = "" And xLand = "" And xPLZ = "" And xOrt = "" Then
                'Firmendaten reinkopieren
                xStraße = xStraßeF
                xLand = xLandF
                xPLZ = xPLZF
                xOrt = xOrtF
            Else
                If xNachname <> "" And xFirma <> "" Then
                    'Firma zu Notiz hinzufügen
                    xNotizen = xFirma & Chr(13) + Chr(10) & xStraßeF & Chr(13) + Chr(10) & xLandF & " " & xPLZF & " " & xOrtF & Chr(13) + Chr(10) & "----" & Chr(13) + Chr(10) & xNotizen
                End If
            End If

            If Len(xFunktion) > 0 Then
                ' A single pass halves runs of spaces but does not remove them all. Three spaces
                ' become two. Outlook's Title field holds the salutation, and that value drives
                ' the Anrede code below.
                xFunktion = xFunktion.Replace("  ", " ") ' ZweiFach Leerzeichen
                xFunktion = xFunktion.Replace("Herrn", "Herr")
            End If

            If Len(xPLZ) > 0 Then
                ' A country prefix on the postal code sets the country. For example, "A-1010"
                ' gives PLZ "1010" and Land "A". Replace removes every occurrence of the prefix,
                ' not only the leading one. The checks run in the order A, CH, D.
                If xPLZ.StartsWith("A-") Or xPLZ.StartsWith("A ") Then
                    xPLZ = xPLZ.Replace("A-", "").Replace("A ", "")
                    xLand = "A"
                End If
                If xPLZ.StartsWith("CH-") Or xPLZ.StartsWith("CH ") Then
                    xPLZ = xPLZ.Replace("CH-", "").Replace("CH ", "")
                    xLand = "CH"
                End If
                If xPLZ.StartsWith("D-") Or xPLZ.StartsWith("D ") Then
                    xPLZ = xPLZ.Replace("D-", "").Replace("D ", "")
                    xLand = "D"
                End If
                ' A postal code longer than 10 characters, with no city given, is treated as "PLZ
                ' City". For example, "1010 Wien Innere" gives Ort "Wien" and PLZ "1010", and the
                ' third word is dropped. If there is no space, GetValue(1) throws, the Catch runs
                ' and the save is skipped.
                If xPLZ.Length > 10 Then
                    If xOrt = "" Then
                        xOrt = xPLZ.Split(" ").GetValue(1)
                        xPLZ = xPLZ.Split(" ").GetValue(0)
                    End If
                End If
            End If

            ' Parentheses and slashes are removed, but spaces are kept. For example, "(0662)
            ' 12/34" becomes "0662 1234".
            If Len(xTelefonP1) > 0 Then xTelefonP1 = xTelefonP1.Replace("(", "").Replace(")", "").Replace("/", "")
            If Len(xTelefon2P1) > 0 Then xTelefon2P1 = xTelefon2P1.Replace("(", "").Replace(")", "").Replace("/", "")
            If Len(xFaxP) > 0 Then xFaxP = xFaxP.Replace("(", "").Replace(")", "").Replace("/", "")
            If Len(xHandy) > 0 Then xHandy = xHandy.Replace("(", "").Replace(")", "").Replace("/", "")

            If Len(xTelefonf1) > 0 Then xTelefonf1 = xTelefonf1.Replace("(", "").Replace(")", "").Replace("/", "")
            If Len(xTelefon2f1) > 0 Then xTelefon2f1 = xTelefon2f1.Replace("(", "").Replace(")", "").Replace("/", "")
            If Len(xFaxf) > 0 Then xFaxf = xFaxf.Replace("(", "").Replace(")", "").Replace("/", "")
            If Len(xTelSonstige) > 0 Then xTelSonstige = xTelSonstige.Replace("(", "").Replace(")", "").Replace("/", "")

            ' Matching is exact against the whole salutation. Code 1 is used for Herr variants, 2
            ' for Frau, 3 for Firma, and 4 for family or couple forms. Anything else, including an
            ' empty salutation, gets 5. Salutations that carry a title also set xTitelAkad. Code 3
            ' later makes the address type F, and codes 3 and 5 put the mobile number into
            ' ADmobil2.
            Select Case xFunktion
                Case "Herrn"
                    xAnredecode = "1"
                Case "Mr."
                    xAnredecode = "1"
                Case "Herr"
                    xAnredecode = "1"
                Case "Frau"
                    xAnredecode = "2"
                Case "Firma"
                    xAnredecode = "3"
                Case "Familie"
                    xAnredecode = "4"
                Case "Herr und Frau"
                    xAnredecode = "4"
                Case "Frau und Herr"
                    xAnredecode = "4"

                Case "Herr Dr."
                    xAnredecode = "1"
                    xTitelAkad = "Dr."
                Case "Herr Mag."
                    xAnredecode = "1"
                    xTitelAkad = "Mag."
                Case "Herr Ing."
                    xAnredecode = "1"
                    xTitelAkad = "Ing."
                Case "Herr DI", "Herr Dipl.-Ing.", "Herr Dipl-Ing"
                    xAnredecode = "1"
                    xTitelAkad = "DI"

                Case "Frau Dr."
                    xAnredecode = "2"
                    xTitelAkad = "Dr."
                Case "Frau Mag."
                    xAnredecode = "2"
                    xTitelAkad = "Mag."
                Case "Doktor"
                    xAnredecode = "1"
                    xTitelAkad = "Dr."
                Case Else
                    xAnredecode = "5"
            End Select

            'Titelcode ermitteln
            If xTitelAkad = "" Then xTitelAkad = CheckDBNull(nContact.Suffix)
            ' When the salutation gave no title, the contact's Suffix is used instead. A title
            ' text with no match in gDTcodepos gets "0" from get_Code. No title at all also gives
            ' "0".
            If Len(xTitelAkad) > 0 Then
                xTITELCode = get_Code("TITEL", Trim(xTitelAkad))
            Else
                xTITELCode = "0"
            End If

            ' The country is upper-cased so that names such as "Germany" match the mapping table
            ' below.
            If Len(xLand) > 0 Then xLand = xLand.ToUpper

            ' DEUTSCHLAND maps to D only when the postal code is longer than 4 characters. With a
            ' 4-digit code it stays "DEUTSCHLAND", fails the length check below, and becomes
            ' gUSRland.
            If xLand = "DEUTSCHLAND" And Len(xPLZ) > 4 Then xLand = "D"
            If xLand = "GERMANY" Then xLand = "D"
            If xLand = "SCHWEIZ" Then xLand = "CH"
            If xLand = "USA" Then xLand = "USA"
            If xLand = "UNGARN" Then xLand = "H"
            If xLand = "SPANIEN" Then xLand = "E"
            If xLand = "BELGIEN" Then xLand = "B"
            If xLand = "GREAT BRITAIN" Then xLand = "GB"
            If xLand = "ENGLAND" Then xLand = "GB"
            If xLand = "FRANCE" Then xLand = "F"
            If xLand = "NIEDERLANDE" Then xLand = "NL"
            If xLand = "NORWEGEN" Then xLand = "N"
            If xLand = "ÖSTERREICH" Then xLand = "A"
            If xLand = "ITALIEN" Then xLand = "I"
            If xLand = "BELGIEN" Then xLand = "B"
            If xLand = "SCHWEDEN" Then xLand = "S"
            If xLand = "LICHTENSTEIN" Then xLand = "FL"
            If xLand = "LIECHTENSTEIN" Then xLand = "FL"
            If xLand = "LUXEMBURG" Then xLand = "L"

            ' Any country still longer than 3 characters is an unmapped name and becomes the user
            ' default, gUSRland. For example, "POLEN" becomes gUSRland. An empty country also
            ' becomes gUSRland.
            If Len(xLand) > 3 Then xLand = gUSRland
            If xLand = "" Then xLand = gUSRland
        Catch ex As Exception
            ' A read error is shown and logged. The GoTo then skips the save phase, so no record
            ' or AD_CI rows are created.
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Kontaktdaten auslesen ...")
            PrintLog("Contact", "-Except: Kontaktdaten auslesen - " & ex.ToString)
            GoTo label100
        End Try

        ' und hier werden sie verarbeitet ...
        Try
            Dim xADRESSE As New GBO.ADRESSE
            ' This new record number is also the key used for the AD_CI rows written below.
            xADRESSE.ADadnr = GetNewRecordID("AD")
            ' Anrede code 3 (Firma) marks a company address as F. All other codes mark a person as
            ' P.
            If xAnredecode = "3" Then
                xADRESSE.ADadtype = "F"
            Else
                xADRESSE.ADadtype = "P"
            End If

            xADRESSE.ADanrede = xAnredecode
            xADRESSE.ADtitel = xTITELCode
            xADRESSE.ADtitelB = "0"
            xADRESSE.ADsprache = "0"

            ' A last name longer than 50 characters is split at the first space found from
            ' character 25 onward. Take a 60-character name with its first such space at position
            ' 30: the last name gets characters 1 to 29, and the text after the space becomes a
            ' first name, but only when FirstName is empty. The search name is the raw first 50
            ' characters.
            If Len(xNachname) > 50 Then
                Dim xTempNachname, xTempVorname As String
                If InStr(25, xNachname, " ") > 1 Then
                    xTempNachname = xNachname.Substring(0, InStr(25, xNachname, " ") - 1)
                    xTempVorname = xNachname.Substring(InStr(25, xNachname, " "))
                    xADRESSE.ADznf1 = Trim(xTempNachname)
                Else
                    xADRESSE.ADznf1 = Trim(xNachname)
                End If
                If xVorname = "" Then
                    xADRESSE.ADvnf2 = Trim(xTempVorname)
                Else
                    xADRESSE.ADvnf2 = Trim(Trim(xVorname) & " " & Trim(xMittelname))
                End If
                xADRESSE.ADsube = xNachname.Substring(0, 50)
            Else
                xADRESSE.ADznf1 = Trim(xNachname)
                xADRESSE.ADvnf2 = Trim(Trim(xVorname) & " " & Trim(xMittelname))
                xADRESSE.ADsube = Trim(Trim(xNachname) & " " & Trim(xVorname))
            End If
            ' The title label is added to the search name before the 50-character cap below. A
            ' long name plus title therefore loses its end.
            If xADRESSE.ADtitel <> "0" Then
                xADRESSE.ADsube = xADRESSE.ADsube & ", " & A_BO.LadeCodebezeichnung("TITEL", xADRESSE.ADtitel, "A")
            End If
            If Len(xADRESSE.ADsube) > 50 Then
                xADRESSE.ADsube = xADRESSE.ADsube.Substring(0, 50)
            End If
            If Len(xADRESSE.ADznf1) > 50 Then
                xADRESSE.ADznf1 = xADRESSE.ADznf1.Substring(0, 50)
            End If
            If Len(xADRESSE.ADvnf2) > 50 Then
                xADRESSE.ADvnf2 = xADRESSE.ADvnf2.Substring(0, 50)
            End If

            ' A street longer than 50 characters keeps its first 50 characters in ADstrasse. The
            ' remainder goes to ADstrobjekt.
            If Len(xStraße) > 50 Then
                xADRESSE.ADstrasse = Trim(xStraße.Substring(0, 50))
                xADRESSE.ADstrobjekt = Trim(xStraße.Substring(50))
            Else
                xADRESSE.ADstrasse = Trim(xStraße)
                xADRESSE.ADstrobjekt = Nothing
            End If

            xADRESSE.ADland = Trim(xLand)
            xADRESSE.ADplz = Trim(xPLZ)
            xADRESSE.ADort = Trim(xOrt)
            xADRESSE.ADzuskennz = "P"
            xADRESSE.ADnomail = 0
            xADRESSE.ADledname = Nothing
            xADRESSE.ADberuf = Nothing

            xADRESSE.ADtelp = Trim(xTelefonP1)
            xADRESSE.ADfaxp = Trim(xFaxP)
            xADRESSE.ADtelf = Trim(xTelefonf1)
            xADRESSE.ADfaxf = Trim(xFaxf)
            xADRESSE.ADsipnr = Nothing
            ' Mobile numbers of companies and of unrecognized salutations go to the second mobile
            ' field. For persons, they go to the first mobile field.
            If xADRESSE.ADanrede = "3" Or xADRESSE.ADanrede = "5" Then
                xADRESSE.ADmobil2 = Trim(xHandy)
            Else
                xADRESSE.ADmobil1 = Trim(xHandy)
            End If

            ' This literal is the default Date value, so no birth date is stored.
            xADRESSE.ADgebdatum = #12:00:00 AM#
            xADRESSE.ADfamstand = "0"
            xADRESSE.ADstaatsb = "0"

            ' Only Email1 is stored on the address itself. The second and third e-mails and the
            ' second phones go to AD_CI rows below.
            xADRESSE.ADemail = Trim(xEMAIL1)
            xADRESSE.ADinternet = Trim(xWeb)
            xADRESSE.ADfadnr = 0
            xADRESSE.ADbemerkung = Trim(xNotizen)

            xADRESSE.ADfoto = 0
            xADRESSE.ADbankblz = Nothing
            xADRESSE.ADbank = Nothing
            xADRESSE.ADbankbic = Nothing
            xADRESSE.ADbankkonto = Nothing
            xADRESSE.ADbankiban = Nothing
            xADRESSE.ADfinummer = Nothing
            xADRESSE.ADuid = Nothing
            xADRESSE.ADquelle = "0"
            xADRESSE.ADfunktion = "0"
            xADRESSE.ADloek = Nothing

            ' The AD_CI rows are written with the new number before ADRESSE_DTL_new runs. Each one
            ' uses a fixed type code: 003 and 004 for e-mails, 005 and 006 for second phones, and
            ' 999 for the other phone. Empty values produce no row.
            neuACI(xADRESSE.ADadnr, "003", Trim(xEMAIL2))
            neuACI(xADRESSE.ADadnr, "004", Trim(xEMAIL3))
            neuACI(xADRESSE.ADadnr, "005", Trim(xTelefon2P1))
            neuACI(xADRESSE.ADadnr, "006", Trim(xTelefon2f1))
            neuACI(xADRESSE.ADadnr, "999", Trim(xTelSonstige))


            'neuen Kontakt anlegen
            Dim x = New ValneRex.ADRESSE_DTL_new(xADRESSE)
            ' The address is passed to ValneRex.ADRESSE_DTL_new when it is constructed. The
            ' instance itself is not kept.
            x = Nothing

        Catch ex As Exception
            MsgBox(ex.ToString & vbCrLf & ex.StackTrace, MsgBoxStyle.Exclamation, "Error: Adresse anlegen ...")
            PrintLog("Contact", "-Except: Adresse anlegen - " & ex.ToString)
        End Try


' This point is reached both after a normal save and from the GoTo after a read error.
label100:

        Try
            ' This clears only the local ByVal parameter. The caller's reference to the contact is
            ' unaffected.
            nContact = Nothing

        Catch ex As Exception

        End Try
        PrintLog("Contact", "Ende")

    End Sub

    ''' <summary>
    ''' Writes one contact-info row for the address number, with type code nArt. Blank or
    ''' whitespace-only values are skipped. The stored value is not trimmed here, because the
    ''' callers already trim it.
    ''' </summary>
    Private Sub neuACI(ByVal nADnr As Long, ByVal nArt As String, ByVal nValue As String)
        If Len(Trim(nValue)) > 0 Then
            Dim xRec As New GBO.AD_CI
            xRec.ACIadnr = nADnr
            xRec.ACIart = nArt
            xRec.ACIkontakt = nValue

            xRec.Insert_AD_CI(xRec)

        End If

    End Sub

    ''' <summary>
    ''' Looks up nText under nCode in gDTcodepos and returns its CodeIndex. Single quotes are
    ''' doubled so that the DataTable.Select filter stays valid. If several rows match, the last one
    ''' wins. No match returns "0", and an exception returns "" after a message box. For example,
    ''' get_Code("TITEL", "Dr.") returns that row's index.
    ''' </summary>
    Private Function get_Code(ByVal nCode As String, ByVal nText As String) As String

        Try
            Dim xRet As String = "0"
            Dim dr() As DataRow = gDTcodepos.Select("CodeName = '" & Replace(nCode, "'", "''") & "' and CodeText = '" & Replace(nText, "'", "''") & "'")

            For Each row In dr
                xRet = row.Item("CodeIndex")
            Next
            Return xRet
        Catch ex As Exception

            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in get_Code")
            Return ""
        End Try

    End Function
#End Region

#Region "E-Mails"

    ''' <summary>
    ''' Sent items are queued instead of being processed inside the Outlook event. Calls raised by
    ''' Outlook have xManuell False and go through the age check. The two handlers below pass True
    ''' and skip that check. If the cast or the logging throws, the exception is swallowed and the
    ''' item is still queued.
    ''' </summary>
    Private Sub SentItemsAdd_ItemAdd(ByVal Item As Object, Optional ByVal xManuell As Boolean = False) Handles SentItemsAdd.ItemAdd
        Trace.WriteLine("SentItemsAdd_ItemAdd")

        If ERRflag = True Then Exit Sub

        Try
            Dim xItem As Outlook.MailItem = Item
            PrintLog("ItemAdd", xItem.SentOn.ToLongTimeString & " | " & xItem.Subject & " | " & xItem.BillingInformation)

            ' Items sent more than 180 seconds ago are ignored on automatic events. For example,
            ' an item sent at 10:00:00 and added at 10:04:00 is 240 seconds old, so it is skipped.
            If xManuell = False And xItem.SentOn < DateAdd(DateInterval.Second, -180, Now) Then Exit Sub
        Catch ex As Exception

        End Try

        ' MailTimer is started with a 2.5-second interval only while TimerStarted is False. Items
        ' added in quick succession therefore share one timer start.
        MailsOut.Enqueue(Item)
        If TimerStarted = False Then
            MailTimer.Interval = 2500
            MailTimer.Start()
            TimerStarted = True
        End If

    End Sub

    ''' <summary>
    ''' Items added to this folder always bypass the 180-second age check.
    ''' </summary>
    Private Sub SentItemsAdd1_ItemAdd(ByVal Item As Object) Handles SentItemsAdd1.ItemAdd
        Trace.WriteLine("Outbox1-Itemadd")
        SentItemsAdd_ItemAdd(Item, True)

    End Sub

    ''' <summary>
    ''' Items added to this folder also bypass the 180-second age check, in the same way as the
    ''' handler above.
    ''' </summary>
    Private Sub SentItemsAdd2_ItemAdd(ByVal Item As Object) Handles SentItemsAdd2.ItemAdd
        Trace.WriteLine("Outbox2-Itemadd")
        SentItemsAdd_ItemAdd(Item, True)

    End Sub

#End Region

End Class
