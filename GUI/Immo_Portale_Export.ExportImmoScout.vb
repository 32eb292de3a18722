' Synchronises a set of real-estate units with the IS24 portal through the TelsaLio import/export
' client, inside a background worker that receives its progress text through BW.ReportProgress.
' Export_ImmoScout first resets the working directories and opens one portal connection. It then
' works off the deletion log: each unit logged with action 'D' for this portal is unpublished, and
' its log row is removed. Next it walks each row of xTOPS. For each unit it creates or updates the
' realtor contact, builds a buy or rent listing of the matching portal type, syncs attachments and
' links, assigns the listing to a portal project and publishes it. Both loops build the listing
' key as "projectnumber-unitnumber", so the creation, update and deletion steps find the same
' listing.
Imports GBO
Imports VELLENIA
Imports TelsaLio

Partial Public Class Immo_Portale_Export
    Inherits System.Windows.Forms.Form


#Region "ImmoScout"
    ''' <summary>
    ''' Runs the whole portal sync for the units in xTOPS. xBW is passed unchanged as the first
    ''' argument of each ReportProgress call. rCTP builds Parms, whose Index names the working
    ''' directory and is the portal key in the log tables. Each row of xTOPS must carry the columns
    ''' Projekt, Projektbezeichnung, Einheit, Bezeichnung and rTOP, and the last one must hold a
    ''' TOPS object.
    ''' </summary>
    Private Async Function Export_ImmoScout(ByVal xBW As Long, ByVal xArt As String, ByVal rCTP As CODE_POS, ByVal xPROJEKT As ArrayList, ByVal xTOPS As DataTable) As Task
        ' oBW holds the project-level web record (kind "P") and oBWTOP the unit-level one (kind
        ' "T"). Both are reread for every unit. They are replaced by a blank WWW whenever a read
        ' returns Nothing, so later field reads always have an object.
        Dim oBW As New WWW
        Dim oBWTOP As New WWW

        ' The unit count is reported before any portal call, so the user sees the size of the run
        ' even if it stops during the deletion pass.
        BW.ReportProgress(xBW, xTOPS.Rows.Count & " Einheiten werden exportiert.")
        ' FTPsize, Parms and both directory paths are assigned outside this method's locals, so
        ' each run overwrites whatever a previous export left in them.
        FTPsize = 0
        Parms = New Immo_Portale_ExportParms(rCTP)
        ' Both paths depend on Parms.Index, so they must be built after Parms. For example, index
        ' 7 gives gWWWpath & "\www\7\" and its "Upload\" subfolder.
        Tempdir = gWWWpath & "\www\" & Parms.Index & "\"
        TempdirUpload = gWWWpath & "\www\" & Parms.Index & "\Upload\"


        ' Two parameter records are read under "*PAR" with the codes WWY and WWZ. Both are handed
        ' to every CheckOption call that decides a yes/no feature of the listing.
        Dim oParamTRANS As New Parameter : oParamTRANS.Code_lesen("*PAR", "WWY")
        Dim oParamHTML As New Parameter : oParamHTML.Code_lesen("*PAR", "WWZ")
        'Verzeichnis erstellen
        DeleteDirectory(Tempdir, True)
        ' The directory is deleted and then recreated, so each run starts from an empty folder. If
        ' creation fails, the worker is asked to cancel and the method returns before any portal
        ' call is made.
        If Not CreateDirectory(Tempdir) Then
            BW.ReportProgress(xBW, "Arbeitsverzeichnis » " & Tempdir & " « konnte nicht erstellt werden.")
            BW.CancelAsync()
            Exit Function
        End If

        ' The Upload subfolder follows the same delete-then-create rule, with the same early
        ' return on failure.
        DeleteDirectory(TempdirUpload, True)
        If Not CreateDirectory(TempdirUpload) Then
            BW.ReportProgress(xBW, "Arbeitsverzeichnis » " & TempdirUpload & " « konnte nicht erstellt werden.")
            BW.CancelAsync()
            Exit Function
        End If


        '## Gelöschte Objekte  
        Dim is24parm As New Immo_Portale_IS24config
        ' This one channel object, with a fixed id and title, is used for every unpublish and
        ' publish call and is added to the PublishChannels of every listing. All portal visibility
        ' changes in this run therefore target the same channel.
        Dim publishChannel As New TelsaLio.Common.PublishChannel
        publishChannel.Id = 10000
        publishChannel.IdValue = 10000
        publishChannel.IdValueSpecified = True
        publishChannel.Title = "IS24API"

        ' Token and token secret come from Parms when they are non-empty, otherwise from
        ' Immo_Portale_IS24config. The consumer key, consumer secret and base URL always come from
        ' the config. For example, an empty Parms.IS24token falls back to is24parm.AccessToken.
        Dim connection As New TelsaLio.IS24Connection With {
            .ConsumerKey = is24parm.ConsumerKey,
            .ConsumerSecret = is24parm.ConsumerSecret,
            .AccessToken = IIf(Parms.IS24token <> "", Parms.IS24token, is24parm.AccessToken),
            .AccessTokenSecret = IIf(Parms.IS24secret <> "", Parms.IS24secret, is24parm.AccessTokenSecret),
            .BaseUrlPrefix = is24parm.BaseUrlPrefix
        }
        ' A single client serves contacts, listings and projects. Listings created later are
        ' wrapped together with the same connection, so all calls share one set of credentials.
        Dim client As New TelsaLio.ImportExportClient(connection)
        ' Only fixed asterisk placeholders are traced here, never the credential values
        ' themselves.
        Trace.WriteLine("CK: ***" & vbNewLine &
                        "CS: ***" & vbNewLine &
                        "AT: ***" & vbNewLine &
                        "AS: ***"
                        )


        ' The outer Try covers both loops. Any exception not handled inside it, including lookup
        ' errors other than code 26 that are rethrown, reports the full exception text, cancels
        ' the worker and ends the run. Units not yet processed are left untouched.
        Try
            Dim oLöschListe As New WWW_LOGListe
            ' Loads the deletion entries (action 'D') for this portal key. Single quotes in Index
            ' are doubled to keep the SQL literal intact; for example, O'X becomes 'O''X'.
            oLöschListe.Load_WWW_LOG_Liste("", "WHERE WLportal = '" & Replace(Parms.Index, "'", "''") & "' AND WLaktion = 'D'")
            ' The list is read 1-based, from Get_WWW_LOG(1) to Get_WWW_LOG(löschMax). With no
            ' entries, the loop body never runs.
            Dim löschMax As Long = oLöschListe.Count_WWW_LOG
            Dim löschCnt As Long = 1
            While löschCnt <= löschMax
                Dim oWWW_Log As New WWW_LOG
                oWWW_Log = oLöschListe.Get_WWW_LOG(löschCnt)
                Dim oPROJEKT As New PROJEKT
                ' The project supplies the name shown in the progress line, and oBWTOP supplies
                ' the unit title shown in it.
                oPROJEKT = oPROJEKT.Read_PROJEKT(oWWW_Log.WLprojektnr)
                Dim oTOP As New TOPS : oTOP = oTOP.Read_TOPS(oWWW_Log.WLprojektnr, oWWW_Log.WLeinheitennr, "")
                oBWTOP = New WWW
                oBWTOP = oBWTOP.Read_WWW("T", oWWW_Log.WLprojektnr, oWWW_Log.WLeinheitennr)
                ' The blank fallback lets the progress line read WWtext1 even when the unit no
                ' longer has a web record.
                If oBWTOP Is Nothing Then oBWTOP = New WWW


                Dim is24Einheit As TelsaLio.IRealEstate = Nothing
                ' The key is built the same way the export loop builds its ExternalId, which is
                ' how a deletion entry finds the listing created earlier. For example, project 120
                ' with unit "A 3" gives "120-A 3".
                Dim is24Einheit_Id = oWWW_Log.WLprojektnr & "-" & oWWW_Log.WLeinheitennr

                Try
                    ' Portal error code 26 is treated as "no such listing": is24Einheit stays
                    ' Nothing, nothing is unpublished, and the log entry is simply removed. Any
                    ' other portal error is rethrown to the outer handler, which stops the whole
                    ' run.
                    is24Einheit = Await client.RealEstates.GetAsync(is24Einheit_Id, True)
                Catch ex As IS24Exception
                    If ex.Messages.Message.First.MessageCode = 26 Then
                        'Diese ID ist in der Datenbank nicht vorhanden als RealEstate present
                    Else
                        Throw
                    End If
                End Try

                If is24Einheit IsNot Nothing Then
                    ' This progress line is written only when the portal still has the listing, so
                    ' units that were already gone produce no message.
                    BW.ReportProgress(xBW, oWWW_Log.WLprojektnr & " | " & oPROJEKT.PJname & " | " & oWWW_Log.WLeinheitennr & " | " & oBWTOP.WWtext1 & " ... wird vom Portal entfernt")

                    'Löschung von IS24
                    Try
                        ' If unpublishing fails, the counter is advanced and Continue While skips
                        ' Delete_WWW_LOG. The deletion entry therefore stays in the log and is
                        ' tried again on the next run.
                        Await is24Einheit.UnpublishAsync(publishChannel)
                    Catch ex As IS24Exception
                        BW.ReportProgress(xBW, "Fehler: " & ex.Messages.Message.First.MessageProperty)
                        löschCnt += 1
                        Continue While
                    End Try
                End If

                'Löschen des Löscheintrags
                oWWW_Log.Delete_WWW_LOG(oWWW_Log)
                ' The log entry is removed both after a successful unpublish and when the portal
                ' never had the listing, so each entry is handled until it succeeds once.
                löschCnt += 1
            End While
            '## Gelöschte Objekte  

            Dim TOPCnt As Long = xTOPS.Rows.Count : Dim TOPMax As Long = 1
            ' TOPMax counts from 1 up to TOPCnt, the row count. Rows are read at TOPMax - 1
            ' because DataTable rows are 0-based. Every path through the body, including the jumps
            ' to CANCELOUT, ends at the single increment below the label.
            While TOPMax <= TOPCnt
                ' The project is read by the row's Projekt value. Its postcode, city, country and
                ' project type shape the address and the sale/rent decision below.
                Dim oPROJEKT As New PROJEKT : oPROJEKT = oPROJEKT.Read_PROJEKT(xTOPS.Rows(TOPMax - 1)("Projekt"))

                ' The project-level web record is read with unit "*". Its link field, realtor
                ' address number, street, house number, coordinates, lift flag, parking price,
                ' description fallback and project-assignment id apply to every unit of the
                ' project.
                oBW = New WWW : oBW = oBW.Read_WWW("P", oPROJEKT.PJprojektnr, "*")
                If oBW Is Nothing Then oBW = New WWW
                ' WWlink holds up to two links separated by "|". "u1|u2" gives v1 = u1 and v2 =
                ' u2. "u1" makes index 1 throw, so v2 stays "". A Nothing WWlink leaves both empty
                ' because the exceptions are swallowed. An empty value later deletes that link
                ' slot on the portal.
                Dim v1 As String = "" : Dim v2 As String = ""
                Try
                    v1 = oBW.WWlink.Split("|")(0)
                Catch
                End Try
                Try
                    v2 = oBW.WWlink.Split("|")(1)
                Catch
                End Try
                ' The realtor's prepared address (names, email, phones, homepage) is loaded by the
                ' project record's address number and fills the portal contact below.
                Dim oAdr As New Adresse_aufbereitet(oBW.WWadnr, "*", False, True)
                ' A nonzero value triggers the project-assignment step after the attachments. If
                ' the value cannot be converted, Convert.ToInt64 throws, and the outer handler
                ' then ends the run.
                Dim oVKTopZ As Long = Convert.ToInt64(oBW.WWvktopz)
                ' The unit object is taken from the row's rTOP column as the caller loaded it, not
                ' reread from the database.
                Dim oTOP As New TOPS : oTOP = xTOPS.Rows(TOPMax - 1)("rTOP")
                ' The unit-level web record supplies the title, description, price mode, price,
                ' the accessibility character and the unit's own links.
                oBWTOP = New WWW : oBWTOP = oBWTOP.Read_WWW("T", oPROJEKT.PJprojektnr, oTOP.TOPeinheitennr)
                If oBWTOP Is Nothing Then oBWTOP = New WWW

                ' These unit-level links use the same "|" split as v1/v2. They are stored on the
                ' portal under the LinkT1/LinkT2 keys, separate from the project's Link1/Link2.
                Dim tv1 As String = "" : Dim tv2 As String = ""
                Try
                    tv1 = oBWTOP.WWlink.Split("|")(0)
                Catch
                End Try
                Try
                    tv2 = oBWTOP.WWlink.Split("|")(1)
                Catch
                End Try




                ' Aufzug and BarrierefreiÖ are derived directly from record fields below. The
                ' other flags come from CheckOption using both parameter records and both web
                ' records, and they only switch optional listing fields on.
                Dim Aufzug = False
                Dim BarrierefreiÖ = False
                Dim Anlageobjekt = CheckOption(oParamTRANS, oParamHTML, oBWTOP, oBW, "Anlageobjekt")
                Dim Abstellraum = CheckOption(oParamTRANS, oParamHTML, oBWTOP, oBW, "Abstellraum")
                Dim Dachterrasse = CheckOption(oParamTRANS, oParamHTML, oBWTOP, oBW, "Dachterrasse")
                Dim Provisionspflichtig = CheckOption(oParamTRANS, oParamHTML, oBWTOP, oBW, "provisionspflichtig")
                Dim Barrierefrei = CheckOption(oParamTRANS, oParamHTML, oBWTOP, oBW, "barrierefrei")
                Dim Garage = CheckOption(oParamTRANS, oParamHTML, oBWTOP, oBW, "Garage")
                Dim Einbauküche = CheckOption(oParamTRANS, oParamHTML, oBWTOP, oBW, "Einbauküche")


                ' The lift flag is project-wide: WWlift "J" on the project record marks every unit
                ' of that project.
                If oBW.WWlift = "J" Then Aufzug = True
                ' The seventh character (index 6) of the unit's WWtext5 must be "J"; for example,
                ' "NNNNNNJ" gives True. Shorter or Nothing text throws in Substring, the exception
                ' is swallowed, and the flag stays False. When set, the flag limits attachments to
                ' the unit's own files.
                Try : BarrierefreiÖ = IIf(oBWTOP.WWtext5.Substring(6, 1) = "J", True, False) : Catch : End Try


                Dim Nutzungsart_Code = xml_nutzungsart(oTOP.TOPeinheitenart)
                ' TOPmiete = -1 selects MIETE, any other value KAUF. In a rent project
                ' (PJprojektart "M") this is replaced by TOPobjektart, where "M" means MIETE and
                ' anything else KAUF. For example, TOPmiete 0 with TOPobjektart "M" in a rent
                ' project gives MIETE. Exactly one of the KAUF and MIETE blocks below runs.
                Dim Nutzungsart = IIf(oTOP.TOPmiete = -1, "MIETE", "KAUF")
                Dim Projektart_Miete As Boolean = IIf(oPROJEKT.PJprojektart = "M", True, False)

                If Projektart_Miete Then
                    Nutzungsart = IIf(oTOP.TOPobjektart = "M", "MIETE", "KAUF")
                End If

                ' Any existing export log row for this unit and portal is removed before the
                ' upload, so the log holds no stale row for a unit being re-exported.
                Dim oWWWLogT As New WWW_LOG : oWWWLogT = oWWWLogT.Read_WWW_LOG(oTOP.TOPprojektnr, oTOP.TOPeinheitennr, Parms.Index)
                If oWWWLogT Is Nothing Then oWWWLogT = New WWW_LOG
                oWWWLogT.Delete_WWW_LOG(oWWWLogT)

                ' The row reference is only needed for the progress line and is dropped right
                ' after it.
                Dim myRow As DataRow = xTOPS.Rows(TOPMax - 1)
                BW.ReportProgress(xBW, myRow("Projekt") & " | " & myRow("Projektbezeichnung") & " | " & myRow("Einheit") & " | " & myRow("Bezeichnung"))
                myRow = Nothing


                Dim anbieter As TelsaLio.Common.RealtorContactDetails = Nothing
                Try
                    ' The realtor contact is looked up on the portal by its external id WWadnr.
                    ' Code 26 leaves anbieter Nothing so a new contact is created. Any other error
                    ' is rethrown and ends the run.
                    anbieter = Await client.Contacts.GetAsync(oBW.WWadnr, True)
                Catch ex As TelsaLio.IS24Exception
                    If ex.Messages.Message.First.MessageCode = 26 Then
                        'Diese ID ist in der Datenbank nicht vorhanden als Contact present
                    Else
                        Throw
                    End If
                End Try


                Try
                    If anbieter Is Nothing Then
                        ' The create branch sets email and phones only when they are non-empty,
                        ' and strips "-" and "/" from phone numbers; for example, 0664-12/34
                        ' becomes 066412 34 without separators, i.e. 06641234.
                        anbieter = New TelsaLio.Common.RealtorContactDetails With {.Lastname = oAdr.aaNName, .Firstname = oAdr.aaVNameoT, .ExternalId = oBW.WWadnr, .HomepageUrl = oAdr.aaInternet}
                        If Not oAdr.aaEmail = "" Then anbieter.Email = oAdr.aaEmail
                        If Not oAdr.aaTelefonMobil = "" Then anbieter.CellPhoneNumber = oAdr.aaTelefonMobil.Replace("-", "").Replace("/", "")
                        If Not oAdr.aaTelf = "" Then anbieter.PhoneNumber = oAdr.aaTelf.Replace("-", "").Replace("/", "")
                        Await client.Contacts.CreateAsync(anbieter)
                    Else
                        ' The update branch overwrites names, email and homepage even when they
                        ' are empty, sets phones only when non-empty, and sends phone numbers as
                        ' stored, without stripping.
                        Dim kontakt As TelsaLio.Common.RealtorContactDetails = anbieter
                        kontakt.Lastname = oAdr.aaNName : kontakt.Firstname = oAdr.aaVNameoT : kontakt.Email = oAdr.aaEmail
                        If Not oAdr.aaTelefonMobil = "" Then kontakt.CellPhoneNumber = oAdr.aaTelefonMobil
                        If Not oAdr.aaTelf = "" Then kontakt.PhoneNumber = oAdr.aaTelf
                        kontakt.HomepageUrl = oAdr.aaInternet
                        ' kontakt refers to the same object as anbieter, so the edits made through
                        ' it are what UpdateAsync sends. Setting kontakt to Nothing does not
                        ' affect anbieter.
                        kontakt = Nothing
                        Await client.Contacts.UpdateAsync(anbieter)
                    End If
                Catch ex As TelsaLio.IS24Exception
                    ' A contact failure skips the whole unit through CANCELOUT, because every
                    ' listing below links to anbieter.Id.
                    BW.ReportProgress(xBW, "Fehler Kontakt: " & ex.Messages.Message.First.MessageProperty)
                    GoTo CANCELOUT
                End Try


                ' Holds the portal listing for this unit. It is either found by key below or set
                ' right after a successful create, and every step after the type blocks works
                ' through it.
                Dim is24Einheit As TelsaLio.IRealEstate = Nothing

                '##################################################

                '##################################################

                Dim is24Wohnung As New TelsaLio.Offer.RealEstates.ApartmentBuy
                ' One object is prepared for each possible listing type. Only the one matching the
                ' sale/rent mode and the unit type is filled and sent.
                Dim is24Garage As New TelsaLio.Offer.RealEstates.GarageBuy
                Dim is24Office As New TelsaLio.Offer.RealEstates.Office
                Dim is24Store As New TelsaLio.Offer.RealEstates.Store
                Dim is24WohnungM As New TelsaLio.Offer.RealEstates.ApartmentRent
                Dim is24GarageM As New TelsaLio.Offer.RealEstates.GarageRent

                'Nach Einheitennummer suchen um die ID zu erfahren
                Dim is24Einheit_Id = oTOP.TOPprojektnr & "-" & oTOP.TOPeinheitennr
                Try
                    ' When the listing exists, the branches below start from the portal's own
                    ' object, so fields not set here keep their portal values. When it does not
                    ' exist, a new listing is created. Code 26 means not found; other errors end
                    ' the run.
                    is24Einheit = Await client.RealEstates.GetAsync(is24Einheit_Id, True)
                Catch ex As TelsaLio.IS24Exception
                    If ex.Messages.Message.First.MessageCode = 26 Then
                        'Diese ID ist in der Datenbank nicht vorhanden als RealEstate present
                    Else
                        Throw
                    End If
                End Try
                ' The default address is built from the project record's street and house number
                ' and the project's postcode and city. An empty house number is sent as "0".
                Dim adresse As New TelsaLio.Common.Wgs84Address
                'wenn kein prezise housenumber true übergeben wird funktioniert das speichern nicht (soll vorübergehend sein)
                adresse.PreciseHouseNumber = False 'Überbleibsel von alter API

                adresse.Street = oBW.WWstrasse
                adresse.HouseNumber = IIf(oBW.WWhnr <> "", oBW.WWhnr, "0")
                adresse.Postcode = oPROJEKT.PJplz
                adresse.City = oPROJEKT.PJort

                ' Country codes "D"/"DE" and any unmatched code leave InternationalCountryRegion
                ' unset. For "A"/"AT" the region follows the first digit of the postcode, checked
                ' in order so that a later match wins. For example, 4020 gives Oberösterreich and
                ' 2340 gives Niederösterreich.
                Select Case oPROJEKT.PJland
                    Case "D", "DE"
                    Case "A", "AT"
                        adresse.InternationalCountryRegion = New TelsaLio.Common.CountryRegion
                        With adresse.InternationalCountryRegion
                            .Country = TelsaLio.Common.CountryCode.AUT
                            If oPROJEKT.PJplz.StartsWith("1") Then .Region = "Wien"
                            If oPROJEKT.PJplz.StartsWith("2") Then .Region = "Niederösterreich"
                            If oPROJEKT.PJplz.StartsWith("3") Then .Region = "Niederösterreich"
                            If oPROJEKT.PJplz.StartsWith("4") Then .Region = "Oberösterreich"
                            If oPROJEKT.PJplz.StartsWith("5") Then .Region = "Salzburg"
                            If oPROJEKT.PJplz.StartsWith("7") Then .Region = "Burgenland"
                            If oPROJEKT.PJplz.StartsWith("8") Then .Region = "Steiermark"
                            If oPROJEKT.PJplz.StartsWith("9") Then .Region = "Kärnten"
                            If oPROJEKT.PJplz.StartsWith("6") Then .Region = "Tirol"
                            ' This runs after the "6" rule, so it overrides Tirol. It is a string
                            ' comparison: "6700" and "6850" give Vorarlberg, while "6020" stays
                            ' Tirol.
                            If oPROJEKT.PJplz.StartsWith("6") AndAlso oPROJEKT.PJplz >= "6700" Then .Region = "Vorarlberg"
                        End With
                End Select

                ' In a rent project the address is rebuilt from the unit's own street, number,
                ' postcode, city and country, using the same postcode-to-region rules. This fresh
                ' object does not have PreciseHouseNumber set.
                If Projektart_Miete Then
                    adresse = New TelsaLio.Common.Wgs84Address
                    adresse.Street = oTOP.TOPstrasse
                    adresse.HouseNumber = IIf(oTOP.TOPhnr <> "", oTOP.TOPhnr, "0")
                    adresse.Postcode = oTOP.TOPplz
                    adresse.City = oTOP.TOPort

                    Select Case oTOP.TOPland
                        Case "D", "DE"
                        Case "A", "AT"
                            adresse.InternationalCountryRegion = New TelsaLio.Common.CountryRegion
                            With adresse.InternationalCountryRegion
                                .Country = TelsaLio.Common.CountryCode.AUT
                                If oTOP.TOPplz.StartsWith("1") Then .Region = "Wien"
                                If oTOP.TOPplz.StartsWith("2") Then .Region = "Niederösterreich"
                                If oTOP.TOPplz.StartsWith("3") Then .Region = "Niederösterreich"
                                If oTOP.TOPplz.StartsWith("4") Then .Region = "Oberösterreich"
                                If oTOP.TOPplz.StartsWith("5") Then .Region = "Salzburg"
                                If oTOP.TOPplz.StartsWith("7") Then .Region = "Burgenland"
                                If oTOP.TOPplz.StartsWith("8") Then .Region = "Steiermark"
                                If oTOP.TOPplz.StartsWith("9") Then .Region = "Kärnten"
                                If oTOP.TOPplz.StartsWith("6") Then .Region = "Tirol"
                                If oTOP.TOPplz.StartsWith("6") AndAlso oTOP.TOPplz >= "6700" Then .Region = "Vorarlberg"
                            End With
                    End Select
                End If

                ' Unit types not named in the cases below get no listing. If such a unit also has
                ' no portal listing, is24Einheit stays Nothing and the attachment, project and
                ' publish steps are skipped.
                If Nutzungsart = "KAUF" Then
                    ' Unit types W, FW and E become apartments, B becomes an office, G a store,
                    ' and the listed parking codes a garage. Any other code builds no sale
                    ' listing.
                    Select Case oTOP.TOPeinheitenart
                        Case "W", "FW", "E"
                            'Wohnung
                            If Not is24Einheit Is Nothing Then is24Wohnung = is24Einheit.RealEstate

                            With is24Wohnung
                                .ExternalId = is24Einheit_Id
                                ' The title uses the unit's WWtext3 when set, otherwise its
                                ' WWtext1. The description uses the unit's WWtext2, otherwise the
                                ' project's WWtext1.
                                .Title = IIf(oBWTOP.WWtext3 <> "", oBWTOP.WWtext3, oBWTOP.WWtext1)
                                .DescriptionNote = IIf(oBWTOP.WWtext2 <> "", oBWTOP.WWtext2, oBW.WWtext1)
                                .Contact = New TelsaLio.Offer.RealEstates.RealEstateContact With {.Id = anbieter.Id}
                                .Address = adresse
                                ' The coordinate is attached to the shared address object, and
                                ' only when WWgeol differs from its type's default value. Only the
                                ' sale branches set coordinates.
                                If Not oBW.WWgeol = Nothing Then .Address.Wgs84Coordinate = New TelsaLio.Common.Wgs84Coordinate With {.Longitude = oBW.WWgeol, .Latitude = oBW.WWgeob}
                                ' Living space and room count are sent only when positive, so a
                                ' zero or negative value leaves any existing portal value in place
                                ' on update.
                                If Not oTOP.TOPwohnflaeche <= 0 Then .LivingSpace = oTOP.TOPwohnflaeche
                                If Not oTOP.TOPzimmer <= 0 Then .NumberOfRooms = oTOP.TOPzimmer
                                ' The balcony flag is set when any of the terrace, loggia or
                                ' balcony areas is positive; for example, 0, 0 and 6.5 give True.
                                .Balcony = IIf(oTOP.TOPterasse > 0 Or oTOP.TOPloggia > 0 Or oTOP.TOPbalkon > 0, True, False)
                                If oBW.WWvktg > 0 Then .ParkingSpacePrice = oBW.WWvktg
                                ' With WWvktop "N" the price is the unit's gross SOL plus gross
                                ' ZUB amount; for example, 250000 + 15000 = 265000. Otherwise the
                                ' unit record's WWvktopz is sent as the price.
                                .Price = New TelsaLio.Common.Price With {.Currency = TelsaLio.Common.Currency.EUR, .Value = IIf(oBWTOP.WWvktop = "N", oTOP.TOPvkSOLbrutto + oTOP.TOPvkZUBbrutto, oBWTOP.WWvktopz)}
                                ' Sale listings always send courtage NotApplicable. Only the rent
                                ' apartment branch uses the Provisionspflichtig flag.
                                .Courtage = New TelsaLio.Common.CourtageInfo With {.HasCourtage = TelsaLio.Common.YesNoNotApplicableType.NotApplicable}

                                If Einbauküche Then .BuiltInKitchen = True
                                If Barrierefrei Then .HandicappedAccessible = TelsaLio.Common.YesNotApplicableType.Yes
                                If Aufzug Then .Lift = True

                                If Not oTOP.TOPgarten <= 0 Then .Garden = True
                                ' Every sale listing type is marked FIRST_TIME_USE.
                                .Condition = TelsaLio.Common.RealEstateCondition.FIRST_TIME_USE

                                .ShowAddress = True 'Adressdaten auf einer Immobilienseite bei ImmobilienScout24 und den daraus befüllten Portalen veröffentlichen, z.B. www.immobilienscout24.de
                                .PublishChannels.Add(publishChannel)
                            End With

                            Try
                                ' After a create, the new object is wrapped in a RealEstateItem
                                ' with the connection, so the attachment, project and publish
                                ' steps below have an item to work on. A portal error skips the
                                ' unit through CANCELOUT.
                                If is24Einheit Is Nothing Then
                                    Await client.RealEstates.CreateAsync(is24Wohnung)
                                    is24Einheit = New TelsaLio.RealEstateItem(is24Wohnung, connection)
                                    Trace.WriteLine("Wohnung-Kauf-neu = " & is24Wohnung.ExternalId & "|" & is24Wohnung.Id & "|" & is24Wohnung.RealEstateProjectId)
                                Else
                                    Await client.RealEstates.UpdateAsync(is24Wohnung)
                                    Trace.WriteLine("Wohnung-Kauf-änd = " & is24Wohnung.ExternalId & "|" & is24Wohnung.Id & "|" & is24Wohnung.RealEstateProjectId)
                                End If
                            Catch ex As TelsaLio.IS24Exception
                                BW.ReportProgress(xBW, "Fehler Objekt: " & ex.Messages.Message.First.MessageProperty)
                                GoTo CANCELOUT
                            End Try

                        Case "B"
                            'Büro
                            If Not is24Einheit Is Nothing Then is24Office = is24Einheit.RealEstate

                            With is24Office
                                .ExternalId = is24Einheit_Id
                                .Title = IIf(oBWTOP.WWtext3 <> "", oBWTOP.WWtext3, oBWTOP.WWtext1)
                                .DescriptionNote = IIf(oBWTOP.WWtext2 <> "", oBWTOP.WWtext2, oBW.WWtext1)
                                ' Offices and stores have no living space. TOPwohnflaeche fills
                                ' both total and net floor space, and only when positive.
                                .OfficeType = TelsaLio.Common.OfficeType.OFFICE
                                .CommercializationType = TelsaLio.Common.CommercializationType.PURCHASE
                                .Contact = New TelsaLio.Offer.RealEstates.RealEstateContact With {.Id = anbieter.Id}
                                .Address = adresse
                                If Not oBW.WWgeol = Nothing Then .Address.Wgs84Coordinate = New TelsaLio.Common.Wgs84Coordinate With {.Longitude = oBW.WWgeol, .Latitude = oBW.WWgeob}
                                If Not oTOP.TOPwohnflaeche <= 0 Then .TotalFloorSpace = oTOP.TOPwohnflaeche
                                If Not oTOP.TOPwohnflaeche <= 0 Then .NetFloorSpace = oTOP.TOPwohnflaeche
                                If oBW.WWvktg > 0 Then .ParkingSpacePrice = oBW.WWvktg
                                ' The sale price of an office uses the same N/WWvktopz rule as
                                ' apartments, plus the PURCHASE marketing type.
                                .Price = New TelsaLio.Common.Price With {.Currency = TelsaLio.Common.Currency.EUR, .Value = IIf(oBWTOP.WWvktop = "N", oTOP.TOPvkSOLbrutto + oTOP.TOPvkZUBbrutto, oBWTOP.WWvktopz), .MarketingType = TelsaLio.Common.MarketingType.PURCHASE}
                                .Courtage = New TelsaLio.Common.CourtageInfo With {.HasCourtage = TelsaLio.Common.YesNoNotApplicableType.NotApplicable}
                                .Condition = TelsaLio.Common.RealEstateCondition.FIRST_TIME_USE
                                .ShowAddress = True 'Adressdaten auf einer Immobilienseite bei ImmobilienScout24 und den daraus befüllten Portalen veröffentlichen, z.B. www.immobilienscout24.de
                                .PublishChannels.Add(publishChannel)

                            End With

                            Try
                                If is24Einheit Is Nothing Then
                                    Await client.RealEstates.CreateAsync(is24Office)
                                    is24Einheit = New TelsaLio.RealEstateItem(is24Office, connection)
                                Else
                                    Await client.RealEstates.UpdateAsync(is24Office)
                                End If
                            Catch ex As TelsaLio.IS24Exception
                                BW.ReportProgress(xBW, "Fehler Objekt: " & ex.Messages.Message.First.MessageProperty)
                                GoTo CANCELOUT
                            End Try

                        Case "G"
                            'Gewerbe
                            If Not is24Einheit Is Nothing Then is24Store = is24Einheit.RealEstate

                            With is24Store
                                .ExternalId = is24Einheit_Id
                                .Title = IIf(oBWTOP.WWtext3 <> "", oBWTOP.WWtext3, oBWTOP.WWtext1)
                                .DescriptionNote = IIf(oBWTOP.WWtext2 <> "", oBWTOP.WWtext2, oBW.WWtext1)
                                .StoreType = TelsaLio.Common.StoreType.STORE
                                .CommercializationType = TelsaLio.Common.CommercializationType.PURCHASE
                                .Contact = New TelsaLio.Offer.RealEstates.RealEstateContact With {.Id = anbieter.Id}
                                .Address = adresse
                                If Not oBW.WWgeol = Nothing Then .Address.Wgs84Coordinate = New TelsaLio.Common.Wgs84Coordinate With {.Longitude = oBW.WWgeol, .Latitude = oBW.WWgeob}
                                If Not oTOP.TOPwohnflaeche <= 0 Then .TotalFloorSpace = oTOP.TOPwohnflaeche
                                If Not oTOP.TOPwohnflaeche <= 0 Then .NetFloorSpace = oTOP.TOPwohnflaeche
                                If oBW.WWvktg > 0 Then .ParkingSpacePrice = oBW.WWvktg
                                .Price = New TelsaLio.Common.Price With {.Currency = TelsaLio.Common.Currency.EUR, .Value = IIf(oBWTOP.WWvktop = "N", oTOP.TOPvkSOLbrutto + oTOP.TOPvkZUBbrutto, oBWTOP.WWvktopz), .MarketingType = TelsaLio.Common.MarketingType.PURCHASE}
                                .Courtage = New TelsaLio.Common.CourtageInfo With {.HasCourtage = TelsaLio.Common.YesNoNotApplicableType.NotApplicable}
                                .Condition = TelsaLio.Common.RealEstateCondition.FIRST_TIME_USE
                                .ShowAddress = True 'Adressdaten auf einer Immobilienseite bei ImmobilienScout24 und den daraus befüllten Portalen veröffentlichen, z.B. www.immobilienscout24.de
                                .PublishChannels.Add(publishChannel)

                            End With

                            Try
                                If is24Einheit Is Nothing Then
                                    Await client.RealEstates.CreateAsync(is24Store)
                                    is24Einheit = New TelsaLio.RealEstateItem(is24Store, connection)
                                Else
                                    Await client.RealEstates.UpdateAsync(is24Store)
                                End If
                            Catch ex As TelsaLio.IS24Exception
                                BW.ReportProgress(xBW, "Fehler Objekt: " & ex.Messages.Message.First.MessageProperty)
                                GoTo CANCELOUT
                            End Try

                        ' Parking codes map to garage types: EP is underground, AP street parking,
                        ' AU garage, CP carport, and both DO and DU duplex. MO, MM and MU keep
                        ' GarageType Nothing.
                        Case "EP", "AP", "AU", "CP", "DO", "DU", "MO", "MM", "MU"
                            'Garage
                            If Not is24Einheit Is Nothing Then is24Garage = is24Einheit.RealEstate

                            With is24Garage
                                .ExternalId = is24Einheit_Id
                                .Title = IIf(oBWTOP.WWtext3 <> "", oBWTOP.WWtext3, oBWTOP.WWtext1)
                                .DescriptionNote = IIf(oBWTOP.WWtext2 <> "", oBWTOP.WWtext2, oBW.WWtext1)
                                .GarageType = Nothing
                                If oTOP.TOPeinheitenart = "EP" Then .GarageType = TelsaLio.Common.GarageType.UNDERGROUND_GARAGE
                                If oTOP.TOPeinheitenart = "AP" Then .GarageType = TelsaLio.Common.GarageType.STREET_PARKING
                                If oTOP.TOPeinheitenart = "AU" Then .GarageType = TelsaLio.Common.GarageType.GARAGE
                                If oTOP.TOPeinheitenart = "CP" Then .GarageType = TelsaLio.Common.GarageType.CARPORT
                                If oTOP.TOPeinheitenart = "DO" Then .GarageType = TelsaLio.Common.GarageType.DUPLEX
                                If oTOP.TOPeinheitenart = "DU" Then .GarageType = TelsaLio.Common.GarageType.DUPLEX
                                .Contact = New TelsaLio.Offer.RealEstates.RealEstateContact With {.Id = anbieter.Id}
                                .Address = adresse
                                If Not oBW.WWgeol = Nothing Then .Address.Wgs84Coordinate = New TelsaLio.Common.Wgs84Coordinate With {.Longitude = oBW.WWgeol, .Latitude = oBW.WWgeob}
                                .Price = New TelsaLio.Common.Price With {.Currency = TelsaLio.Common.Currency.EUR, .Value = IIf(oBWTOP.WWvktop = "N", oTOP.TOPvkSOLbrutto + oTOP.TOPvkZUBbrutto, oBWTOP.WWvktopz)}
                                .Courtage = New TelsaLio.Common.CourtageInfo With {.HasCourtage = TelsaLio.Common.YesNoNotApplicableType.NotApplicable}
                                .Condition = TelsaLio.Common.RealEstateCondition.FIRST_TIME_USE
                                .ShowAddress = True 'Adressdaten auf einer Immobilienseite bei ImmobilienScout24 und den daraus befüllten Portalen veröffentlichen, z.B. www.immobilienscout24.de
                                .PublishChannels.Add(publishChannel)

                            End With

                            Try
                                If is24Einheit Is Nothing Then
                                    Await client.RealEstates.CreateAsync(is24Garage)
                                    is24Einheit = New TelsaLio.RealEstateItem(is24Garage, connection)
                                Else
                                    Await client.RealEstates.UpdateAsync(is24Garage)
                                End If
                            Catch ex As TelsaLio.IS24Exception
                                BW.ReportProgress(xBW, "Fehler Objekt: " & ex.Messages.Message.First.MessageProperty)
                                GoTo CANCELOUT
                            End Try

                    End Select
                End If 'kauf

                If Nutzungsart = "MIETE" Then
                    Select Case oTOP.TOPeinheitenart
                        Case "W", "FW", "E"
                            'Wohnung
                            If Not is24Einheit Is Nothing Then is24WohnungM = is24Einheit.RealEstate

                            With is24WohnungM
                                .ExternalId = is24Einheit_Id
                                .Title = IIf(oBWTOP.WWtext3 <> "", oBWTOP.WWtext3, oBWTOP.WWtext1)
                                ' Rent descriptions fall back differently by project type: rent
                                ' projects use the unit's TOPobjekt, other projects use the
                                ' project's WWtext1.
                                If Not Projektart_Miete Then
                                    .DescriptionNote = IIf(oBWTOP.WWtext2 <> "", oBWTOP.WWtext2, oBW.WWtext1)
                                Else
                                    .DescriptionNote = IIf(oBWTOP.WWtext2 <> "", oBWTOP.WWtext2, oTOP.TOPobjekt)
                                End If
                                .Contact = New TelsaLio.Offer.RealEstates.RealEstateContact With {.Id = anbieter.Id}
                                .Address = adresse
                                If Not oTOP.TOPwohnflaeche <= 0 Then .LivingSpace = oTOP.TOPwohnflaeche
                                If Not oTOP.TOPzimmer <= 0 Then .NumberOfRooms = oTOP.TOPzimmer
                                .Balcony = IIf(oTOP.TOPterasse > 0 Or oTOP.TOPloggia > 0 Or oTOP.TOPbalkon > 0, True, False)
                                ' Base rent, service charge and their total are each sent only
                                ' when positive; for example, 800 and 200 give TotalRent 1000. If
                                ' both are 0, none of the three is set.
                                If Not oTOP.TOPmieteB <= 0 Then .BaseRent = oTOP.TOPmieteB
                                If Not oTOP.TOPbkB <= 0 Then .ServiceCharge = oTOP.TOPbkB
                                If Not (oTOP.TOPmieteB + oTOP.TOPbkB) <= 0 Then .TotalRent = oTOP.TOPmieteB + oTOP.TOPbkB

                                ' A positive parking price on the project record adds exactly one
                                ' underground parking space at that price.
                                If oBW.WWvktg > 0 Then
                                    .NumberOfParkingSpaces = 1
                                    .ParkingSpacePrice = oBW.WWvktg
                                    .ParkingSpaceType = TelsaLio.Common.ParkingSpaceType.UNDERGROUND_GARAGE
                                End If

                                ' Rent apartments always state that heating costs are included in
                                ' the service charge.
                                .HeatingCostsInServiceCharge = TelsaLio.Common.YesNoNotApplicableType.Yes

                                ' When provisionspflichtig is set, courtage is Yes with the text
                                ' "*". Otherwise it is No with no text.
                                .Courtage = New TelsaLio.Common.CourtageInfo With {
                                    .HasCourtage = IIf(Provisionspflichtig, TelsaLio.Common.YesNoNotApplicableType.Yes, TelsaLio.Common.YesNoNotApplicableType.No),
                                    .Courtage = IIf(Provisionspflichtig, "*", Nothing)
                                }

                                If Einbauküche Then .BuiltInKitchen = True
                                If Barrierefrei Then .HandicappedAccessible = TelsaLio.Common.YesNotApplicableType.Yes
                                If Aufzug Then .Lift = True

                                If Not oTOP.TOPgarten <= 0 Then .Garden = True

                                .ShowAddress = True 'Adressdaten auf einer Immobilienseite bei ImmobilienScout24 und den daraus befüllten Portalen veröffentlichen, z.B. www.immobilienscout24.de
                                .PublishChannels.Add(publishChannel)
                            End With


                            Try
                                If is24Einheit Is Nothing Then
                                    Await client.RealEstates.CreateAsync(is24WohnungM)
                                    is24Einheit = New TelsaLio.RealEstateItem(is24WohnungM, connection)
                                    Trace.WriteLine("Wohnung-Miete-neu = " & is24WohnungM.ExternalId & "|" & is24WohnungM.Id & "|" & is24WohnungM.RealEstateProjectId)
                                Else
                                    Await client.RealEstates.UpdateAsync(is24WohnungM)
                                    Trace.WriteLine("Wohnung-Miete-änd = " & is24WohnungM.ExternalId & "|" & is24WohnungM.Id & "|" & is24WohnungM.RealEstateProjectId)
                                End If
                            Catch ex As TelsaLio.IS24Exception
                                BW.ReportProgress(xBW, "Fehler Objekt: " & ex.Messages.Message.First.MessageProperty)
                                GoTo CANCELOUT
                            End Try

                        Case "B"
                            'Büro

                            If Not is24Einheit Is Nothing Then is24Office = is24Einheit.RealEstate

                            With is24Office
                                .ExternalId = is24Einheit_Id
                                .Title = IIf(oBWTOP.WWtext3 <> "", oBWTOP.WWtext3, oBWTOP.WWtext1)
                                If Not Projektart_Miete Then
                                    .DescriptionNote = IIf(oBWTOP.WWtext2 <> "", oBWTOP.WWtext2, oBW.WWtext1)
                                Else
                                    .DescriptionNote = IIf(oBWTOP.WWtext2 <> "", oBWTOP.WWtext2, oTOP.TOPobjekt)
                                End If
                                .OfficeType = TelsaLio.Common.OfficeType.OFFICE
                                .CommercializationType = TelsaLio.Common.CommercializationType.RENT
                                .Contact = New TelsaLio.Offer.RealEstates.RealEstateContact With {.Id = anbieter.Id}
                                .Address = adresse
                                If Not oTOP.TOPwohnflaeche <= 0 Then .TotalFloorSpace = oTOP.TOPwohnflaeche
                                If Not oTOP.TOPwohnflaeche <= 0 Then .NetFloorSpace = oTOP.TOPwohnflaeche
                                ' In a VB single-line If, every statement after Then, including
                                ' the one after the colon, runs only when the condition holds, so
                                ' both parking fields depend on WWvktg > 0.
                                If oBW.WWvktg > 0 Then .NumberOfParkingSpaces = 1 : .ParkingSpacePrice = oBW.WWvktg
                                ' The office rent price is base rent plus service charge with the
                                ' RENT marketing type. It is sent only when the sum is positive,
                                ' so a zero sum leaves any existing portal price as it is.
                                If Not (oTOP.TOPmieteB + oTOP.TOPbkB) <= 0 Then .Price = New TelsaLio.Common.Price With {.Currency = TelsaLio.Common.Currency.EUR, .Value = oTOP.TOPmieteB + oTOP.TOPbkB, .MarketingType = TelsaLio.Common.MarketingType.RENT}
                                .Courtage = New TelsaLio.Common.CourtageInfo With {.HasCourtage = TelsaLio.Common.YesNoNotApplicableType.NotApplicable}

                                If Barrierefrei Then .HandicappedAccessible = TelsaLio.Common.YesNotApplicableType.Yes
                                ' For offices and stores the lift is set as a YesNotApplicable
                                ' value, while the apartment branches set a Boolean.
                                If Aufzug Then .Lift = TelsaLio.Common.YesNotApplicableType.Yes

                                .ShowAddress = True 'Adressdaten auf einer Immobilienseite bei ImmobilienScout24 und den daraus befüllten Portalen veröffentlichen, z.B. www.immobilienscout24.de

                                .PublishChannels.Add(publishChannel)

                            End With

                            Try
                                If is24Einheit Is Nothing Then
                                    Await client.RealEstates.CreateAsync(is24Office)
                                    is24Einheit = New TelsaLio.RealEstateItem(is24Office, connection)
                                Else
                                    Await client.RealEstates.UpdateAsync(is24Office)
                                End If
                            Catch ex As TelsaLio.IS24Exception
                                BW.ReportProgress(xBW, "Fehler Objekt: " & ex.Messages.Message.First.MessageProperty)
                                GoTo CANCELOUT
                            End Try

                        Case "G"
                            'Gewerbe
                            If Not is24Einheit Is Nothing Then is24Store = is24Einheit.RealEstate

                            With is24Store
                                .ExternalId = is24Einheit_Id
                                .Title = IIf(oBWTOP.WWtext3 <> "", oBWTOP.WWtext3, oBWTOP.WWtext1)
                                If Not Projektart_Miete Then
                                    .DescriptionNote = IIf(oBWTOP.WWtext2 <> "", oBWTOP.WWtext2, oBW.WWtext1)
                                Else
                                    .DescriptionNote = IIf(oBWTOP.WWtext2 <> "", oBWTOP.WWtext2, oTOP.TOPobjekt)
                                End If
                                .StoreType = TelsaLio.Common.StoreType.STORE
                                .CommercializationType = TelsaLio.Common.CommercializationType.RENT
                                .Contact = New TelsaLio.Offer.RealEstates.RealEstateContact With {.Id = anbieter.Id}
                                .Address = adresse
                                If Not oTOP.TOPwohnflaeche <= 0 Then .TotalFloorSpace = oTOP.TOPwohnflaeche
                                If Not oTOP.TOPwohnflaeche <= 0 Then .NetFloorSpace = oTOP.TOPwohnflaeche
                                If oBW.WWvktg > 0 Then .NumberOfParkingSpaces = 1 : .ParkingSpacePrice = oBW.WWvktg
                                If Not (oTOP.TOPmieteB + oTOP.TOPbkB) <= 0 Then .Price = New TelsaLio.Common.Price With {.Currency = TelsaLio.Common.Currency.EUR, .Value = oTOP.TOPmieteB + oTOP.TOPbkB, .MarketingType = TelsaLio.Common.MarketingType.RENT}
                                .Courtage = New TelsaLio.Common.CourtageInfo With {.HasCourtage = TelsaLio.Common.YesNoNotApplicableType.NotApplicable}

                                If Aufzug Then .Lift = TelsaLio.Common.YesNotApplicableType.Yes

                                .ShowAddress = True 'Adressdaten auf einer Immobilienseite bei ImmobilienScout24 und den daraus befüllten Portalen veröffentlichen, z.B. www.immobilienscout24.de
                                .PublishChannels.Add(publishChannel)

                            End With

                            Try
                                If is24Einheit Is Nothing Then
                                    Await client.RealEstates.CreateAsync(is24Store)
                                    is24Einheit = New TelsaLio.RealEstateItem(is24Store, connection)
                                Else
                                    Await client.RealEstates.UpdateAsync(is24Store)
                                End If
                            Catch ex As TelsaLio.IS24Exception
                                BW.ReportProgress(xBW, "Fehler Objekt: " & ex.Messages.Message.First.MessageProperty)
                                GoTo CANCELOUT
                            End Try

                        Case "EP", "AP", "AU", "CP", "DO", "DU", "MO", "MM", "MU"
                            'Garage/Pkw-Abstellplätze
                            If Not is24Einheit Is Nothing Then is24GarageM = is24Einheit.RealEstate

                            With is24GarageM
                                .ExternalId = is24Einheit_Id
                                .Title = IIf(oBWTOP.WWtext3 <> "", oBWTOP.WWtext3, oBWTOP.WWtext1)
                                If Not Projektart_Miete Then
                                    .DescriptionNote = IIf(oBWTOP.WWtext2 <> "", oBWTOP.WWtext2, oBW.WWtext1)
                                Else
                                    .DescriptionNote = IIf(oBWTOP.WWtext2 <> "", oBWTOP.WWtext2, oTOP.TOPobjekt)
                                End If
                                ' The same parking-code mapping as in the sale branch applies. The
                                ' rent price here is base rent plus service charge, without a
                                ' marketing type.
                                .GarageType = Nothing
                                If oTOP.TOPeinheitenart = "EP" Then .GarageType = TelsaLio.Common.GarageType.UNDERGROUND_GARAGE
                                If oTOP.TOPeinheitenart = "AP" Then .GarageType = TelsaLio.Common.GarageType.STREET_PARKING
                                If oTOP.TOPeinheitenart = "AU" Then .GarageType = TelsaLio.Common.GarageType.GARAGE
                                If oTOP.TOPeinheitenart = "CP" Then .GarageType = TelsaLio.Common.GarageType.CARPORT
                                If oTOP.TOPeinheitenart = "DO" Then .GarageType = TelsaLio.Common.GarageType.DUPLEX
                                If oTOP.TOPeinheitenart = "DU" Then .GarageType = TelsaLio.Common.GarageType.DUPLEX
                                .Contact = New TelsaLio.Offer.RealEstates.RealEstateContact With {.Id = anbieter.Id}
                                .Address = adresse
                                If Not (oTOP.TOPmieteB + oTOP.TOPbkB) <= 0 Then .Price = New TelsaLio.Common.Price With {.Currency = TelsaLio.Common.Currency.EUR, .Value = oTOP.TOPmieteB + oTOP.TOPbkB}
                                .Courtage = New TelsaLio.Common.CourtageInfo With {.HasCourtage = TelsaLio.Common.YesNoNotApplicableType.NotApplicable}
                                .ShowAddress = True 'Adressdaten auf einer Immobilienseite bei ImmobilienScout24 und den daraus befüllten Portalen veröffentlichen, z.B. www.immobilienscout24.de

                                .PublishChannels.Add(publishChannel)

                            End With

                            Try
                                If is24Einheit Is Nothing Then
                                    Await client.RealEstates.CreateAsync(is24GarageM)
                                    is24Einheit = New TelsaLio.RealEstateItem(is24GarageM, connection)
                                Else
                                    Await client.RealEstates.UpdateAsync(is24GarageM)
                                End If
                            Catch ex As TelsaLio.IS24Exception
                                BW.ReportProgress(xBW, "Fehler Objekt: " & ex.Messages.Message.First.MessageProperty)
                                GoTo CANCELOUT
                            End Try

                    End Select
                End If 'miete
                If is24Einheit Is Nothing Then GoTo CANCELOUT


                ' Attachment sync runs in its own Try. Its errors are reported, but project
                ' assignment and publishing still run for this unit.
                Try
                    'Anhänge befüllen
                    Dim anhangID As New SortedList 'Liste der lokalen Anhänge und Links
                    Dim oAnhangListe As New WWW_ANHANGListe
                    ' Without the accessibility flag, project-wide attachments (empty
                    ' WAeinheitennr) and the unit's own attachments are loaded. With the flag,
                    ' only the unit's own ones are loaded. Both queries are ordered by area, unit
                    ' number and sort value, and this order later drives the portal order.
                    If Not BarrierefreiÖ Then
                        oAnhangListe.Load_WWW_ANHANG_Liste("", "WHERE WAprojektnr = " & oPROJEKT.PJprojektnr & " And (WAeinheitennr ='' or WAeinheitennr='" & Replace(oTOP.TOPeinheitennr, "'", "''") & "') ORDER BY WAbereich, WAeinheitennr, WAsort")
                    Else
                        oAnhangListe.Load_WWW_ANHANG_Liste("", "WHERE WAprojektnr = " & oPROJEKT.PJprojektnr & " And WAeinheitennr='" & Replace(oTOP.TOPeinheitennr, "'", "''") & "'  ORDER BY WAbereich, WAeinheitennr, WAsort")
                    End If
                    ' A VB local declared without an initializer inside a loop keeps its value
                    ' between iterations. BildShift therefore cycles 1, 2, 3, 1 across units, and
                    ' Shift_Bilder runs with 2 for the second unit and 3 for the third, but not
                    ' for the first.
                    Dim BildShift As Long
                    BildShift += 1
                    If BildShift > 1 Then oAnhangListe.Shift_Bilder(BildShift)
                    If BildShift = 3 Then BildShift = 0

                    Dim AnhgCnt As Long = oAnhangListe.Count_WWW_ANHANG : Dim AnhgMax As Long = 1
                    While AnhgMax <= AnhgCnt
                        ' Local attachments are keyed by WAstoreid as text. SortedList.Add throws
                        ' on a duplicate key, which lands in this Try's Catch and skips the rest
                        ' of the attachment sync for the unit.
                        anhangID.Add(oAnhangListe.Get_WWW_ANHANG(AnhgMax).WAstoreid.ToString, oAnhangListe.Get_WWW_ANHANG(AnhgMax))
                        AnhgMax += 1
                    End While

                    'Videolinks aufbereiten
                    If v1 <> "" Then anhangID.Add("Link1_" & oPROJEKT.PJprojektnr & "-" & oTOP.TOPeinheitennr.Replace(" ", "_"), v1)
                    ' Link keys combine the slot prefix, the project number and the unit number
                    ' with spaces turned into underscores; for example, project 120 with unit "A
                    ' 3" gives Link2_120-A_3. The same keys are used as portal ExternalIds.
                    If v2 <> "" Then anhangID.Add("Link2_" & oPROJEKT.PJprojektnr & "-" & oTOP.TOPeinheitennr.Replace(" ", "_"), v2)
                    If tv1 <> "" Then anhangID.Add("LinkT1_" & oPROJEKT.PJprojektnr & "-" & oTOP.TOPeinheitennr.Replace(" ", "_"), tv1)
                    If tv2 <> "" Then anhangID.Add("LinkT2_" & oPROJEKT.PJprojektnr & "-" & oTOP.TOPeinheitennr.Replace(" ", "_"), tv2)


                    '#######################################
                    'Liste der aktuellen Anhänge auf IS24
                    Dim listAT As New SortedList

                    ' The first pass indexes portal attachments by ExternalId and deletes those
                    ' without an ExternalId, pictures and documents no longer in the local list,
                    ' and links whose local slot is now empty. An error on one attachment, such as
                    ' a duplicate ExternalId in listAT, is only traced.
                    For Each p As TelsaLio.Common.Attachment In Await is24Einheit.Attachments.GetAsync
                        Try
                            If Not p.ExternalId Is Nothing Then
                                listAT.Add(p.ExternalId.ToString, p)
                                If p.ExternalId.StartsWith("Link") Then
                                    'Nicht mehr vorhandene Links löschen
                                    If p.ExternalId.StartsWith("Link1") And v1 = "" Or p.ExternalId.StartsWith("Link2") And v2 = "" Or p.ExternalId.StartsWith("LinkT1") And tv1 = "" Or p.ExternalId.StartsWith("LinkT2") And tv2 = "" Then
                                        Await is24Einheit.Attachments.DeleteAsync(p.Id)
                                    End If
                                Else
                                    If anhangID.ContainsKey(p.ExternalId.ToString) Then
                                    Else
                                        'Alte Bilder löschen
                                        Await is24Einheit.Attachments.DeleteAsync(p.Id)
                                    End If
                                End If
                            Else
                                Await is24Einheit.Attachments.DeleteAsync(p.Id)
                            End If
                        Catch ex As Exception
                            Trace.WriteLine("Anhänge: " & ex.ToString)
                        End Try
                    Next
                    '#################################

                    Dim j As Long = oAnhangListe.Count_WWW_ANHANG : Dim k As Long = 1
                    ' The second pass runs in local list order. It uploads files the portal lacks
                    ' and retitles those it already has. Each failure is reported and traced, and
                    ' the loop continues with the next file.
                    While k <= j
                        Dim oAnhang As New WWW_ANHANG : oAnhang = oAnhangListe.Get_WWW_ANHANG(k)

                        Dim Kurztext = ""
                        ' The portal title is the first 30 characters of WAtext; for example, a
                        ' 42-character text is cut to 30. The full text goes into Label.
                        If Len(oAnhang.WAtext) > 30 Then Kurztext = oAnhang.WAtext.Substring(0, 30) Else Kurztext = oAnhang.WAtext
                        Try
                            Trace.WriteLine("Anhang: " & oAnhang.WAtext & " | " & oAnhang.WAstoreid.ToString)
                        Catch
                        End Try

                        Try
                            If Not listAT.ContainsKey(oAnhang.WAstoreid.ToString) Then
                                ' Only the file types "pdf" and "jpg", in any case, are uploaded.
                                ' Other types are skipped without a message.
                                Dim filetyp = oAnhang._STfiletype.ToLower

                                Select Case filetyp
                                    Case "pdf"

                                        ' A document is flagged as a floor plan when its text
                                        ' contains "grundriss" in any letter case.
                                        Await is24Einheit.Attachments.CreateAsync(New TelsaLio.Common.PDFDocument With {.ExternalId = oAnhang.WAstoreid,
                                                                                              .Title = Kurztext, .Label = oAnhang.WAtext,
                                                                                              .Floorplan = IIf(oAnhang.WAtext.ToLower.Contains("grundriss"), True, False)
                                                                                              }, gFilePath & oAnhang._STfilename)

                                    Case "jpg"
                                        ' Only a project-wide attachment with WAsort 1 becomes the
                                        ' title picture. The file path goes through xFilePath,
                                        ' while PDFs use the raw path.
                                        Await is24Einheit.Attachments.CreateAsync(New TelsaLio.Common.Picture With {.ExternalId = oAnhang.WAstoreid,
                                                                                              .Title = Kurztext, .Label = oAnhang.WAtext,
                                                                                              .Floorplan = IIf(oAnhang.WAtext.ToLower.Contains("grundriss"), True, False),
                                                             .TitlePicture = IIf(oAnhang.WAsort = 1 And oAnhang.WAeinheitennr = "", True, False)
                                                             }, xFilePath(gFilePath & oAnhang._STfilename))

                                End Select
                            Else
                                'Compare only title of image
                                Dim attach As TelsaLio.Common.Attachment = listAT.GetByIndex(listAT.IndexOfKey(oAnhang.WAstoreid.ToString))
                                ' Only the shortened title is compared. A label change with an
                                ' unchanged first 30 characters is not sent.
                                If Kurztext = attach.Title Then
                                    'update only when changes
                                Else
                                    attach.Title = Kurztext
                                    attach.Label = oAnhang.WAtext
                                    Await is24Einheit.Attachments.UpdateAsync(attach)
                                End If
                            End If
                        Catch ex As IS24Exception
                            BW.ReportProgress(xBW, "Fehler: " & ex.Messages.Message.First.MessageProperty)
                            Trace.WriteLine("Anhänge: " & ex.ToString)
                        Catch ex As Exception
                            BW.ReportProgress(xBW, "Fehler: " & ex.Message.ToString)
                            Trace.WriteLine("Anhänge: " & ex.ToString)
                        End Try

                        k += 1
                    End While

                    ' Each link slot has its own Try, so a failure on one link does not stop the
                    ' others. An existing link is updated only when its URL differs; otherwise a
                    ' new link is created.
                    Try
                        If v1 <> "" Then
                            If listAT.ContainsKey("Link1_" & oPROJEKT.PJprojektnr & "-" & oTOP.TOPeinheitennr.Replace(" ", "_")) Then
                                'Update wenn aenderung vorhanden
                                Dim mylink As TelsaLio.Common.Link = listAT.GetByIndex(listAT.IndexOfKey("Link1_" & oPROJEKT.PJprojektnr & "-" & oTOP.TOPeinheitennr.Replace(" ", "_")))
                                ' An equal URL means no call is made, so reruns without changes
                                ' send nothing for this slot.
                                If v1 = mylink.Url Then
                                Else
                                    mylink.Url = v1
                                    Await is24Einheit.Attachments.UpdateAsync(mylink)
                                End If
                            Else
                                ' Project links get the titles Video-1/Video-2, and unit links
                                ' further below get Link-1/Link-2.
                                Await is24Einheit.Attachments.CreateAsync(New TelsaLio.Common.Link With {.ExternalId = "Link1_" & oPROJEKT.PJprojektnr & "-" & oTOP.TOPeinheitennr.Replace(" ", "_"), .Title = "Video-1", .Url = v1})
                            End If
                        End If
                    Catch ex As Exception
                        BW.ReportProgress(xBW, "Fehler bei Verarbeitung von Videolink-1" & vbNewLine & ex.Message.ToString())
                    End Try

                    Try
                        If v2 <> "" Then
                            If listAT.ContainsKey("Link2_" & oPROJEKT.PJprojektnr & "-" & oTOP.TOPeinheitennr.Replace(" ", "_")) Then
                                Dim mylink As TelsaLio.Common.Link = listAT.GetByIndex(listAT.IndexOfKey("Link2_" & oPROJEKT.PJprojektnr & "-" & oTOP.TOPeinheitennr.Replace(" ", "_")))
                                If v2 = mylink.Url Then
                                Else
                                    mylink.Url = v2
                                    Await is24Einheit.Attachments.UpdateAsync(mylink)
                                End If
                            Else
                                Await is24Einheit.Attachments.CreateAsync(New TelsaLio.Common.Link With {.ExternalId = "Link2_" & oPROJEKT.PJprojektnr & "-" & oTOP.TOPeinheitennr.Replace(" ", "_"), .Title = "Video-2", .Url = v2})
                            End If
                        End If
                    Catch ex As Exception
                        BW.ReportProgress(xBW, "Fehler bei Verarbeitung von Videolink-2" & vbNewLine & ex.Message.ToString())
                    End Try


                    Try
                        If tv1 <> "" Then
                            If listAT.ContainsKey("LinkT1_" & oPROJEKT.PJprojektnr & "-" & oTOP.TOPeinheitennr.Replace(" ", "_")) Then
                                Dim mylink As TelsaLio.Common.Link = listAT.GetByIndex(listAT.IndexOfKey("LinkT1_" & oPROJEKT.PJprojektnr & "-" & oTOP.TOPeinheitennr.Replace(" ", "_")))
                                If tv1 = mylink.Url Then
                                Else
                                    mylink.Url = tv1
                                    Await is24Einheit.Attachments.UpdateAsync(mylink)
                                End If
                            Else
                                Await is24Einheit.Attachments.CreateAsync(New TelsaLio.Common.Link With {.ExternalId = "LinkT1_" & oPROJEKT.PJprojektnr & "-" & oTOP.TOPeinheitennr.Replace(" ", "_"), .Title = "Link-1", .Url = tv1})
                            End If
                        End If
                    Catch ex As Exception
                        BW.ReportProgress(xBW, "Fehler bei Verarbeitung von Videolink-1 (TOP)" & vbNewLine & ex.Message.ToString())
                    End Try

                    Try
                        If tv2 <> "" Then
                            If listAT.ContainsKey("LinkT2_" & oPROJEKT.PJprojektnr & "-" & oTOP.TOPeinheitennr.Replace(" ", "_")) Then
                                Dim mylink As TelsaLio.Common.Link = listAT.GetByIndex(listAT.IndexOfKey("LinkT2_" & oPROJEKT.PJprojektnr & "-" & oTOP.TOPeinheitennr.Replace(" ", "_")))
                                If tv2 = mylink.Url Then
                                Else
                                    mylink.Url = tv2
                                    Await is24Einheit.Attachments.UpdateAsync(mylink)
                                End If
                            Else
                                Await is24Einheit.Attachments.CreateAsync(New TelsaLio.Common.Link With {.ExternalId = "LinkT2_" & oPROJEKT.PJprojektnr & "-" & oTOP.TOPeinheitennr.Replace(" ", "_"), .Title = "Link-2", .Url = tv2})
                            End If
                        End If
                    Catch ex As Exception
                        BW.ReportProgress(xBW, "Fehler bei Verarbeitung von Videolink-2 (TOP)" & vbNewLine & ex.Message.ToString())
                    End Try
                    ' listAT is cleared and refilled after the uploads, so it maps ExternalId to
                    ' portal Id for pictures and documents, including the new ones. Links are left
                    ' out of the ordering.
                    listAT.Clear()

                    For Each p As TelsaLio.Common.Attachment In Await is24Einheit.Attachments.GetAsync
                        If Not p.ExternalId Is Nothing Then
                            If Not p.ExternalId.StartsWith("Link") Then
                                listAT.Add(p.ExternalId.ToString, p.Id.ToString)
                            End If
                        End If
                    Next
                    ' The portal's current order list is fetched and rewritten only when it
                    ' carries attachment ids.
                    Dim PicList As TelsaLio.AttachmentsOrder.List = Await is24Einheit.Attachments.AttachmentsOrder.GetAsync
                    If PicList.AttachmentIdSpecified Then
                        ' k is reused from the upload loop and reset to 1.
                        Dim PicMax As Long = oAnhangListe.Count_WWW_ANHANG : k = 1
                        Dim PicPos As Long = 0
                        While k <= PicMax
                            'Wenn bilder dazukommen oder fehlen kommt hier immer (0) als ID zurück >> Alte zuordnung nicht möglich >> s.o. Compare Image Titles only
                            'Punkt allerdings nur wegen kuriosen Vorgaben der Reihenfolge durch die Datenbank, dynamisch zuordnen wäre intelligenter
                            If listAT.ContainsKey(oAnhangListe.Get_WWW_ANHANG(k).WAstoreid.ToString) Then
                                ' The ids are written into the list in local order, and only files
                                ' found on the portal advance PicPos. For example, local store ids
                                ' 5, 9, 7 with 9 missing put the ids of 5 and 7 at positions 0 and
                                ' 1.
                                PicList.AttachmentId(PicPos) = listAT.GetByIndex(listAT.IndexOfKey(oAnhangListe.Get_WWW_ANHANG(k).WAstoreid.ToString))
                                PicPos += 1
                            End If
                            k += 1
                        End While
                        ' The whole reordered list is sent back in one call.
                        Await is24Einheit.Attachments.AttachmentsOrder.UpdateAsync(PicList)
                    End If

                Catch ex As IS24Exception
                    BW.ReportProgress(xBW, "Fehler Anhänge: " & ex.Messages.Message.First.MessageProperty)
                    Trace.WriteLine("Anhänge: " & ex.ToString)
                Catch ex As Exception
                    BW.ReportProgress(xBW, "Fehler Anhänge: " & ex.Message.ToString)
                    Trace.WriteLine("Anhänge: " & ex.ToString)
                End Try

                'RealEstateProject zuordnen
                If oVKTopZ <> 0 Then
                    Try
                        Trace.WriteLine("Projektzuordnung " & oVKTopZ)
                        ' Assigns the listing to the portal project whose id is the project
                        ' record's WWvktopz. Failures are traced and reported, and publishing
                        ' still runs.
                        Dim reProjektentries = Await client.RealEstateProjects.GetAllAsync(oVKTopZ)
                        ' The listing is added only when no entry of the project already has the
                        ' same ExternalId; entries with no item are skipped. Reruns therefore do
                        ' not add the listing twice.
                        If Not reProjektentries.RealEstateProjectEntry.Any(Function(Entry) Not Entry.Item Is Nothing AndAlso Entry.Item.ExternalId = is24Einheit.RealEstate.ExternalId) Then
                            Await client.RealEstateProjects.AddAsync(oVKTopZ, is24Einheit.RealEstate)
                        End If
                        Trace.WriteLine("Projektzuordnung " & oVKTopZ & " = ok")
                    Catch ex As IS24Exception
                        Trace.WriteLine("Projektzuordnung " & oVKTopZ & "= " & ex.ToString)
                        BW.ReportProgress(xBW, "Fehler Projekt: " & ex.Messages.Message.First.MessageProperty)
                    End Try
                End If

                ' Publishing on the shared channel runs even after attachment or project errors. A
                ' publish failure is reported, and the run continues with the next unit.
                Try
                    'Einheit aktivieren (freischalten)   
                    Await is24Einheit.PublishAsync(publishChannel) 'Auf Portal freischalten

                Catch ex As IS24Exception
                    BW.ReportProgress(xBW, "Fehler Einheit: " & ex.Messages.Message.First.MessageProperty)
                End Try
' Contact and listing failures jump here, skipping attachments, project assignment and publishing.
' Only the row counter is advanced.
CANCELOUT:
                TOPMax += 1
            End While

        Catch ex As Exception : BW.ReportProgress(xBW, ex.ToString) : BW.CancelAsync() : End Try
    End Function

#End Region


End Class
