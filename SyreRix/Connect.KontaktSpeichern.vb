' Turns an Outlook contact into a new address record and queues mail items raised by the
' SentItemsAdd ItemAdd events. Kontakt_speichern reads the contact through CheckDBNull and
' normalises name, title, country, postal code, phone numbers and notes in a first Try block, then
' fills a GBO.ADRESSE in a second one. get_Code supplies the title code, and neuACI stores extra
' e-mail and phone values as separate rows keyed by the new address number. The ItemAdd handlers
' push items into MailsOut and start MailTimer once, guarded by TimerStarted. ERRflag ends both
' paths before any work is done.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Partial Public Class Connect
    Implements Extensibility.IDTExtensibility2

    ''' <summary>
    ''' Works in two phases. Any exception while reading or normalising skips straight to
    ''' KontaktEnde, so no address or contact rows are written. A failure while building the record
    ''' is only shown and logged.
    ''' </summary>
    Private Sub Kontakt_speichern(ByVal nContact As Microsoft.Office.Interop.Outlook.ContactItem)
        If ERRflag Then Exit Sub

        PrintLog("-------", "--------------------------------------------------------")

        PrintLog("Contact", Now.ToShortTimeString & " | " & Now.ToShortDateString)

        Trace.WriteLine("Contact:" & nContact.FullName)

        Dim xNachname As String, xVorname As String, xMiddlename As String
        Dim xZusatz As String, xTitel As String, xAnrede As String
        Dim xzStrasse As String, XzLand As String, xzPLZ As String, xzOrt As String
        Dim xTelefonP As String, xMobil As String, xTelefonP2 As String, xFax As String
        Dim xEmail1 As String, xEMail2 As String, xEmail3 As String, xWebpage As String
        Dim xFirma As String, xfStrasse As String, xfLand As String, xfPLZ As String, xfOrt As String
        Dim xfTelefon As String, xfTelefon2 As String, xfFax As String, xBody As String
        Dim xTelonstg As String, xNachname2 As String, xVorname2 As String
        Dim xAnrede2 As String, xZwOrt As String, xStrObjekt As String
        Dim xCode As String, x1 As String, x2 As String, x3 As String
        Dim xListe As String
        Dim xADNR As Long, xADadtypS As Long

        Try
            xNachname = CheckDBNull(nContact.LastName)
            xVorname = CheckDBNull(nContact.FirstName)
            xMiddlename = CheckDBNull(nContact.MiddleName)
            xTitel = CheckDBNull(nContact.Title)
            xBody = CheckDBNull(nContact.Body)

            xEmail1 = CheckDBNull(nContact.Email1Address)
            xEMail2 = CheckDBNull(nContact.Email2Address)
            xEmail3 = CheckDBNull(nContact.Email3Address)
            xMobil = CheckDBNull(nContact.MobileTelephoneNumber)
            xzStrasse = CheckDBNull(nContact.HomeAddressStreet)
            XzLand = CheckDBNull(nContact.HomeAddressCountry)
            xzPLZ = CheckDBNull(nContact.HomeAddressPostalCode)
            xzOrt = CheckDBNull(nContact.HomeAddressCity)
            xTelefonP = CheckDBNull(nContact.HomeTelephoneNumber)
            xTelefonP2 = CheckDBNull(nContact.Home2TelephoneNumber)
            xFax = CheckDBNull(nContact.HomeFaxNumber)

            xFirma = CheckDBNull(nContact.CompanyName)
            xfStrasse = CheckDBNull(nContact.BusinessAddressStreet)
            xfLand = CheckDBNull(nContact.BusinessAddressCountry)
            xfPLZ = CheckDBNull(nContact.BusinessAddressPostalCode)
            xfOrt = CheckDBNull(nContact.BusinessAddressCity)
            xfTelefon = CheckDBNull(nContact.BusinessTelephoneNumber)
            xfTelefon2 = CheckDBNull(nContact.Business2TelephoneNumber)
            xfFax = CheckDBNull(nContact.BusinessFaxNumber)
            xWebpage = CheckDBNull(nContact.WebPage)

            xTelonstg = CheckDBNull(nContact.OtherTelephoneNumber)

            ' Drops the final character of the notes, whatever it is, so "abc" becomes "ab".
            If Len(xBody) >= 1 Then
                xBody = xBody.Substring(0, Len(xBody) - 1)
            End If

            ' Removes each LF CR LF CR sequence, in exactly that order, and turns double quotes
            ' into single quotes.
            xBody = Replace(xBody, vbLf & vbCr & vbLf & vbCr, "")

            xBody = Replace(xBody, Chr(34), "'")

            ' A contact with only a company name uses it as the last name. Clearing xFirma also
            ' keeps the company block below from being added to the notes.
            If xNachname = "" And xFirma <> "" Then
                xNachname = xFirma
                xFirma = ""
            End If
            ' With all four home address fields empty, the business address becomes the stored
            ' address. Otherwise, when a person has a company, the company and business address
            ' are put in front of the notes, split off by "----".
            If xzStrasse = "" And XzLand = "" And xzPLZ = "" And xzOrt = "" Then
                xzStrasse = xfStrasse
                XzLand = xfLand
                xzPLZ = xfPLZ
                xzOrt = xfOrt
            Else
                If xNachname <> "" And xFirma <> "" Then
                    xBody = xFirma & vbCrLf & xfStrasse & vbCrLf & xfLand & " " & xfPLZ & " " & xfOrt & vbCrLf & "----" & vbCrLf & xBody
                End If
            End If
            ' ----------------check Titel
            If Len(xTitel) > 0 Then
                ' Replace works in a single pass, so four spaces shrink to two, not one. "Herrn"
                ' is rewritten to "Herr" before the title is matched below.
                xTitel = xTitel.Replace("  ", " ")
                xTitel = xTitel.Replace("Herrn", "Herr")
            End If
            ' ------------------check Land
            If Len(xzPLZ) > 0 Then
                ' A country prefix on the postal code sets the country and is removed. Example:
                ' "D-12345" gives "12345" and "D". Replace removes every occurrence of the prefix
                ' text, not only the leading one.
                If xzPLZ.StartsWith("A-") Or xzPLZ.StartsWith("A ") Then
                    xzPLZ = xzPLZ.Replace("A-", "").Replace("A ", "")
                    XzLand = "A"
                End If
                If xzPLZ.StartsWith("CH-") Or xzPLZ.StartsWith("CH ") Then
                    xzPLZ = xzPLZ.Replace("CH-", "").Replace("CH ", "")
                    XzLand = "CH"
                End If
                If xzPLZ.StartsWith("D-") Or xzPLZ.StartsWith("D ") Then
                    xzPLZ = xzPLZ.Replace("D-", "").Replace("D ", "")
                    XzLand = "D"
                End If
                ' A postal code over 10 characters with no city is split at spaces. Example:
                ' "12345 Berlin" (12 characters) gives postal code "12345" and city "Berlin". Only
                ' the second token becomes the city.
                If xzPLZ.Length > 10 Then
                    If xzOrt = "" Then
                        xzOrt = xzPLZ.Split(" ").GetValue(1)
                        xzPLZ = xzPLZ.Split(" ").GetValue(0)
                    End If
                End If
            End If
            ' ----- Tel check
            If Len(xTelefonP) > 0 Then
                ' Parentheses and slashes are removed from each number, so "(0221) 123/456"
                ' becomes "0221 123456".
                xTelefonP = xTelefonP.Replace("(", "").Replace(")", "").Replace("/", "")
            End If
            If Len(xTelefonP2) > 0 Then
                xTelefonP2 = xTelefonP2.Replace("(", "").Replace(")", "").Replace("/", "")
            End If
            If Len(xFax) > 0 Then
                xFax = xFax.Replace("(", "").Replace(")", "").Replace("/", "")
            End If
            If Len(xMobil) > 0 Then
                xMobil = xMobil.Replace("(", "").Replace(")", "").Replace("/", "")
            End If
            If Len(xfTelefon) > 0 Then
                xfTelefon = xfTelefon.Replace("(", "").Replace(")", "").Replace("/", "")
            End If
            If Len(xfTelefon2) > 0 Then
                xfTelefon2 = xfTelefon2.Replace("(", "").Replace(")", "").Replace("/", "")
            End If
            If Len(xfFax) > 0 Then
                xfFax = xfFax.Replace("(", "").Replace(")", "").Replace("/", "")
            End If
            If Len(xTelonstg) > 0 Then
                xTelonstg = xTelonstg.Replace("(", "").Replace(")", "").Replace("/", "")
            End If

            ' --------------------check Anrede
            Select Case xTitel
                ' Maps the exact title text to a salutation code and, for some titles, an academic
                ' addition in xZusatz. Any text not listed gets "5".
                Case "Herrn", "Mr."
                    xAnrede = "1"
                Case "Herr"
                    xAnrede = "1"
                Case "Frau"
                    xAnrede = "2"
                Case "Firma"
                    xAnrede = "3"
                Case "Familie"
                    xAnrede = "4"
                Case "Herr und Frau"
                    xAnrede = "4"
                Case "Frau und Herr"
                    xAnrede = "4"
                Case "Herr Dr."
                    xAnrede = "1"
                    xZusatz = "Dr."
                Case "Herr Mag."
                    xAnrede = "1"
                    xZusatz = "Mag."
                Case "Herr Ing."
                    xAnrede = "1"
                    xZusatz = "Ing."
                Case "Herr DI"
                    xAnrede = "1"
                    xZusatz = "DI"
                Case "Herr Dipl.-Ing."
                    xAnrede = "1"
                    xZusatz = "DI"
                Case "Herr Dipl-Ing"
                    xAnrede = "1"
                    xZusatz = "DI"
                Case "Frau Dr."
                    xAnrede = "2"
                    xZusatz = "Dr."
                Case "Frau Mag."
                    xAnrede = "2"
                    xZusatz = "Mag."
                Case "Doktor"
                    xAnrede = "1"
                    xZusatz = "Dr."
                Case Else
                    xAnrede = "5"
            End Select

            ' The contact's Suffix is used only when the title gave no addition.
            If xZusatz = "" Then xZusatz = CheckDBNull(nContact.Suffix)

            ' Without an addition the title code is "0". Later steps check for "0" to decide
            ' whether to append a title description.
            If Len(xZusatz) > 0 Then
                xCode = get_Code("TITEL", Trim(xZusatz))
            Else
                xCode = "0"
            End If

            ' The country is uppercased and known names become short codes. "DEUTSCHLAND" becomes
            ' "D" only when the postal code is longer than 4 characters.
            If Len(XzLand) > 0 Then XzLand = XzLand.ToUpper
            If XzLand = "DEUTSCHLAND" And Len(xzPLZ) > 4 Then
                XzLand = "D"
            End If
            If XzLand = "GERMANY" Then XzLand = "D"
            If XzLand = "SCHWEIZ" Then XzLand = "CH"
            If XzLand = "USA" Then XzLand = "USA"
            If XzLand = "UNGARN" Then XzLand = "H"
            If XzLand = "SPANIEN" Then XzLand = "E"
            If XzLand = "BELGIEN" Then XzLand = "B"
            If XzLand = "GREAT BRITAIN" Then XzLand = "GB"
            If XzLand = "ENGLAND" Then XzLand = "GB"
            If XzLand = "FRANCE" Then XzLand = "F"
            If XzLand = "NIEDERLANDE" Then XzLand = "NL"
            If XzLand = "NORWEGEN" Then XzLand = "N"
            If XzLand = "ÖSTERREICH" Then XzLand = "A"
            If XzLand = "ITALIEN" Then XzLand = "IT"
            If XzLand = "BELGIEN" Then XzLand = "B"
            If XzLand = "SCHWEDEN" Then XzLand = "S"
            If XzLand = "LICHTENSTEIN" Then XzLand = "FL"
            If XzLand = "LIECHTENSTEIN" Then XzLand = "FL"
            If XzLand = "LUXEMBURG" Then XzLand = "L"
            ' Anything still longer than 3 characters, or empty, falls back to gUSRland. Example:
            ' "Deutschland" with postal code "1234" stays "DEUTSCHLAND" (11 characters) and so
            ' becomes gUSRland.
            If Len(XzLand) > 3 Then XzLand = gUSRland
            If XzLand = "" Then XzLand = gUSRland

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Kontaktdaten auslesen ...")
            PrintLog("Contact", "-Except: Kontaktdaten auslesen - " & ex.ToString)
            ' Jumps past the record creation, so a contact whose fields cannot be read leaves
            ' nothing behind.
            GoTo KontaktEnde
        End Try

        Try
            Dim nAdresse As New GBO.ADRESSE

            ' The new number is taken first because the neuACI rows below need it as their key.
            nAdresse.ADadnr = GBO.A_BO.GetNewRecordID("AD")

            ' Only salutation "3" sets ADadtype to "F"; every other code sets "P".
            If xAnrede = "3" Then
                nAdresse.ADadtype = "F"
            Else
                nAdresse.ADadtype = "P"
            End If

            nAdresse.ADanrede = xAnrede
            nAdresse.ADtitel = xCode
            nAdresse.ADtitelB = "0"
            nAdresse.ADsprache = "0"

            ' For last names over 50 characters, the name is split at the first space at or after
            ' position 25 (InStr is 1-based). With that space at position 30, x1 is characters 1
            ' to 29 and x2 starts at character 31. x2 fills ADvnf2 only when there is no first
            ' name. ADsube keeps the raw first 50 characters.
            If Len(xNachname) > 50 Then
                If InStr(25, xNachname, " ") > 1 Then
                    x1 = xNachname.Substring(0, InStr(25, xNachname, " ") - 1)
                    x2 = xNachname.Substring(InStr(25, xNachname, " "))
                    nAdresse.ADznf1 = Trim(x1)
                Else
                    nAdresse.ADznf1 = Trim(xNachname)
                End If
                If xVorname = "" Then
                    nAdresse.ADvnf2 = Trim(x2)
                Else
                    nAdresse.ADvnf2 = Trim(Trim(xVorname) & " " & Trim(xMiddlename))
                End If
                nAdresse.ADsube = xNachname.Substring(0, 50)
            Else
                nAdresse.ADznf1 = Trim(xNachname)
                nAdresse.ADvnf2 = Trim(Trim(xVorname) & " " & Trim(xMiddlename))
                nAdresse.ADsube = Trim(Trim(xNachname) & " " & Trim(xVorname))
            End If
            ' The title description is appended to ADsube before the 50-character cap, so a long
            ' name can cut it off.
            If nAdresse.ADtitel <> "0" Then nAdresse.ADsube = nAdresse.ADsube & ", " & GBO.A_BO.LadeCodebezeichnung("TITEL", nAdresse.ADtitel, "A")
            If Len(nAdresse.ADsube) > 50 Then nAdresse.ADsube = nAdresse.ADsube.Substring(0, 50)
            If Len(nAdresse.ADznf1) > 50 Then nAdresse.ADznf1 = nAdresse.ADznf1.Substring(0, 50)
            If Len(nAdresse.ADvnf2) > 50 Then nAdresse.ADvnf2 = nAdresse.ADvnf2.Substring(0, 50)

            ' A street over 50 characters keeps its first 50 characters in ADstrasse and moves the
            ' rest to ADstrobjekt.
            If Len(xzStrasse) > 50 Then
                nAdresse.ADstrasse = Trim(xzStrasse.Substring(0, 50))
                nAdresse.ADstrobjekt = Trim(xzStrasse.Substring(50))
            Else
                nAdresse.ADstrasse = Trim(xzStrasse)
                nAdresse.ADstrobjekt = Nothing
            End If

            nAdresse.ADland = Trim(XzLand)
            nAdresse.ADplz = Trim(xzPLZ)
            nAdresse.ADort = Trim(xzOrt)
            nAdresse.ADzuskennz = "P"
            nAdresse.ADnomail = 0
            nAdresse.ADledname = Nothing
            nAdresse.ADberuf = Nothing
            nAdresse.ADtelp = Trim(xTelefonP)
            nAdresse.ADfaxp = Trim(xFax)
            nAdresse.ADtelf = Trim(xfTelefon)
            nAdresse.ADfaxf = Trim(xfFax)
            nAdresse.ADsipnr = Nothing
            ' The mobile number goes to ADmobil2 for salutation "3" or "5" and to ADmobil1 for all
            ' others.
            If nAdresse.ADanrede = "3" Or nAdresse.ADanrede = "5" Then
                nAdresse.ADmobil2 = Trim(xMobil)
            Else
                nAdresse.ADmobil1 = Trim(xMobil)
            End If

            nAdresse.ADgebdatum = Nothing
            nAdresse.ADfamstand = "0"
            nAdresse.ADstaatsb = "0"
            nAdresse.ADemail = Trim(xEmail1)
            nAdresse.ADinternet = Trim(xWebpage)
            nAdresse.ADfadnr = 0
            nAdresse.ADbemerkung = Trim(xBody)
            nAdresse.ADfoto = 0
            nAdresse.ADbankblz = Nothing
            nAdresse.ADbank = Nothing
            nAdresse.ADbankbic = Nothing
            nAdresse.ADbankkonto = Nothing
            nAdresse.ADbankiban = Nothing
            nAdresse.ADfinummer = Nothing
            nAdresse.ADuid = Nothing
            nAdresse.ADquelle = "0"
            nAdresse.ADfunktion = "0"

            nAdresse.ADloek = Nothing

            ' Second and third e-mail, second home and business phones and the other phone are
            ' stored under the type codes shown. These rows are written before
            ' ValneRex.ADRESSE_DTL_new receives the record.
            neuACI(nAdresse.ADadnr, "003", Trim(xEMail2))
            neuACI(nAdresse.ADadnr, "004", Trim(xEmail3))
            neuACI(nAdresse.ADadnr, "005", Trim(xTelefonP2))
            neuACI(nAdresse.ADadnr, "006", Trim(xfTelefon2))
            neuACI(nAdresse.ADadnr, "999", Trim(xTelonstg))
            ' The filled record is handed to ValneRex.ADRESSE_DTL_new, and the reference is
            ' dropped right after construction.
            Dim myADRESSE As New ValneRex.ADRESSE_DTL_new(nAdresse)
            myADRESSE = Nothing
        Catch ex As Exception
            ' Shows the message together with the stack trace and logs the error. Execution then
            ' continues to KontaktEnde.
            MsgBox(ex.ToString & vbCrLf & ex.StackTrace, MsgBoxStyle.Exclamation, "Error: Adresse anlegen ...")
            PrintLog("Contact", "-Except: Adresse anlegen - " & ex.ToString)
        End Try

' Both the success path and the read-error GoTo reach this point, so "Ende" is logged for every
' contact once ERRflag has been passed.
KontaktEnde:
        Try
            nContact = Nothing
        Catch ex As Exception
        End Try

        PrintLog("Contact", "Ende")
    End Sub

    ''' <summary>
    ''' Writes one AD_CI row for the address number and type code. Blank or all-space values are
    ''' skipped, so empty Outlook fields create no rows.
    ''' </summary>
    Private Sub neuACI(ByVal nADnr As Long, ByVal nArt As String, ByVal nValue As String)

        If Len(Trim(nValue)) > 0 Then
            Dim xACI As New GBO.AD_CI

            xACI.ACIadnr = nADnr
            xACI.ACIart = nArt
            xACI.ACIkontakt = nValue

            ' The row object is passed to its own Insert_AD_CI method.
            xACI.Insert_AD_CI(xACI)

        End If

    End Sub

    ''' <summary>
    ''' Looks up the CodeIndex for a code name and text in the in-memory table gDTcodepos.
    ''' </summary>
    Private Function get_Code(ByVal nCode As String, ByVal nText As String) As String
        Try
            Dim xResult As String = "0"
            Dim xFilter As String = "0"
            Dim xDRs() As DataRow
            ' Single quotes are doubled for the DataTable.Select filter syntax, so "O'Brien" is
            ' matched as 'O''Brien'.
            xFilter = "CodeName = '" & Replace(nCode, "'", "''") & "' and CodeText = '" & Replace(nText, "'", "''") & "'"
            xDRs = gDTcodepos.Select(xFilter)
            ' With several matches, the last row's CodeIndex wins. With none, "0" is returned, and
            ' any exception returns "".
            For Each xROW In xDRs
                xResult = xROW("CodeIndex")
            Next
            get_Code = xResult
        Catch exp As Exception
            MsgBox(exp.ToString, MsgBoxStyle.Critical, "Fehler in get_Code")
            get_Code = ""
        End Try

    End Function

    ''' <summary>
    ''' Queues a mail item for timed processing. Automatic events skip items sent more than 180
    ''' seconds ago. xManuell bypasses that age check.
    ''' </summary>
    Private Sub SentItemsAdd_ItemAdd(ByVal Item As Object, Optional ByVal xManuell As Boolean = False) Handles SentItemsAdd.ItemAdd
        Trace.WriteLine("SentItemsAdd_ItemAdd")

        If ERRflag Then Exit Sub

        Try

            ' If the cast to MailItem or the age check throws, the exception is swallowed and the
            ' item is still queued.
            Dim xNewItem As Microsoft.Office.Interop.Outlook.MailItem = CType(Item, Microsoft.Office.Interop.Outlook.MailItem)

            PrintLog("ItemAdd", xNewItem.SentOn.ToLongTimeString & " | " & xNewItem.Subject & " | " & xNewItem.BillingInformation)
            ' Example: an item sent at 10:00:00 and reported at 10:03:30 is older than 180
            ' seconds, so it is logged and dropped.
            If Not xManuell And xNewItem.SentOn < DateAdd(DateInterval.Second, -180, Now) Then
                PrintLog("ItemAdd", xNewItem.SentOn.ToLongTimeString & " | " & DateAdd(DateInterval.Second, -180, Now).ToLongTimeString)
                Exit Sub
            End If
        Catch ex As Exception
        End Try

        MailsOut.Enqueue(Item)
        ' TimerStarted ensures MailTimer is started with its 2500 ms interval only once, even when
        ' many items arrive in a row.
        If Not Me.TimerStarted Then
            Me.MailTimer.Interval = 2500
            Me.MailTimer.Start()
            Me.TimerStarted = True
        End If
        Exit Sub

    End Sub

    ''' <summary>
    ''' The three extra handlers pass True, so their items are queued no matter how long ago they
    ''' were sent.
    ''' </summary>
    Private Sub SentItemsAdd1_ItemAdd(ByVal Item As Object) Handles SentItemsAdd1.ItemAdd
        Trace.WriteLine("Outbox1-Itemadd")
        SentItemsAdd_ItemAdd(Item, True)
    End Sub
    Private Sub SentItemsAdd2_ItemAdd(ByVal Item As Object) Handles SentItemsAdd2.ItemAdd
        Trace.WriteLine("Outbox2-Itemadd")
        SentItemsAdd_ItemAdd(Item, True)
    End Sub
    Private Sub SentItemsAdd3_ItemAdd(ByVal Item As Object) Handles SentItemsAdd3.ItemAdd
        Trace.WriteLine("Outbox3-Itemadd")
        SentItemsAdd_ItemAdd(Item, True)
    End Sub

End Class
