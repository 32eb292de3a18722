' Writes one OpenImmo XML "immobilie" block per selected project into the form-level writer,
' describing the project as a master listing for the whole building. Each pass reads the project
' record, then its web-info record of type "P", whose fields supply the texts, the coordinates,
' the contact address number, the video links and a six-character J/N option string. CheckOption
' turns that option string into named features by using the labels in parameter codes WWY and WWZ.
' The XML is written strictly in order, so every start element must be matched by an end element
' before the next section opens. Progress is reported through BW after each project has been read.
Imports System.ComponentModel

Imports System.Xml

Imports GBO
Imports GBO.Immobilie
Imports GBO.Immobilie.Wohnung
Imports GBO.Immobilie.Gewerbe

Imports WinSCP


Imports Magick

Imports GBO.Email
Imports System.Drawing.Imaging

Imports System.Linq


Partial Public Class Immo_Portale_Export
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns True when any of six named options equals VglString and its flag is set. Position k
    ''' of a six-character WWtext5 string belongs to label xk of the parameter record. Example: if
    ''' PARWWY.x3 = "Garage" and rWWp.WWtext5 = "NNJNNN", the third character is "J", so checking
    ''' "Garage" returns True. The project record is checked before the unit record, and the first
    ''' hit returns. A WWtext5 shorter than six characters skips that record's checks entirely, so
    ''' no Substring call can run past the end.
    ''' </summary>
    Private Function CheckOption(PARWWY As Parameter, PARWWZ As Parameter, rWWt As WWW, rWWp As WWW, VglString As String) As Boolean


        '       Projekt
        If Len(rWWp.WWtext5) >= 6 Then
            ' Only an exact upper-case "J" counts as set; any other character, including "j",
            ' leaves the option off.
            If PARWWY.x1 = VglString And rWWp.WWtext5.Substring(0, 1) = "J" Then Return True
            If PARWWY.x2 = VglString And rWWp.WWtext5.Substring(1, 1) = "J" Then Return True
            If PARWWY.x3 = VglString And rWWp.WWtext5.Substring(2, 1) = "J" Then Return True
            If PARWWY.x4 = VglString And rWWp.WWtext5.Substring(3, 1) = "J" Then Return True
            If PARWWY.x5 = VglString And rWWp.WWtext5.Substring(4, 1) = "J" Then Return True
            If PARWWY.x6 = VglString And rWWp.WWtext5.Substring(5, 1) = "J" Then Return True
        End If

        '       Immobilie
        If Len(rWWt.WWtext5) >= 6 Then
            If PARWWZ.x1 = VglString And rWWt.WWtext5.Substring(0, 1) = "J" Then Return True
            If PARWWZ.x2 = VglString And rWWt.WWtext5.Substring(1, 1) = "J" Then Return True
            If PARWWZ.x3 = VglString And rWWt.WWtext5.Substring(2, 1) = "J" Then Return True
            If PARWWZ.x4 = VglString And rWWt.WWtext5.Substring(3, 1) = "J" Then Return True
            If PARWWZ.x5 = VglString And rWWt.WWtext5.Substring(4, 1) = "J" Then Return True
            If PARWWZ.x6 = VglString And rWWt.WWtext5.Substring(5, 1) = "J" Then Return True
        End If


        ' Reached when neither record has a matching label with a "J" at the same position, or
        ' when both option strings are too short.
        Return False
    End Function


    ''' <summary>
    ''' xBW is only passed on to the progress report. xPROJEKT is read with a zero-based index and
    ''' holds the project keys, so an empty list writes nothing. The option labels are loaded once,
    ''' before the loop, and shared by every project.
    ''' </summary>
    Private Sub Export_OpenImmo_Master(xBW As Long, xPROJEKT As ArrayList)
        Dim PARWWY As New Parameter : PARWWY.Code_lesen("*PAR", "WWY")
        Dim PARWWZ As New Parameter : PARWWZ.Code_lesen("*PAR", "WWZ")
        Dim rWWp As New WWW

        ' The counter runs from 1 to Count while the element read is i - 1, so every entry of the
        ' list is visited exactly once.
        For i As Long = 1 To xPROJEKT.Count

            '           Projektdaten lesen
            Dim rPj As PROJEKT = New PROJEKT
            rPj = rPj.Read_PROJEKT(xPROJEKT(i - 1))
            Dim Hwbwert As String = rPj.PJhwbwert
            Dim Hwbklasse As String = rPj.PJhwbklasse
            ' Rental projects ("M") still produce a listing, but their geo and free-text sections
            ' stay empty.
            Dim Projektart_Miete As Boolean = IIf(rPj.PJprojektart = "M", True, False)


            '           Projektinfos lesen
            rWWp = New WWW
            rWWp = rWWp.Read_WWW("P", rPj.PJprojektnr, "*")
            ' When no web-info record exists, an empty WWW is used, so the field reads below work
            ' against defaults instead of a null reference.
            If rWWp Is Nothing Then rWWp = New WWW

            '           Link aufteilen
            Dim link1 As String = ""
            Dim link2 As String = ""
            ' WWlink holds up to two video URLs separated by "|". If WWlink is null, Split throws
            ' and the Catch leaves the link empty.
            Try
                link1 = rWWp.WWlink.Split("|")(0)
            Catch ex As Exception
                link1 = ""
            End Try
            ' With no "|" in the link, index 1 does not exist; the exception is caught and link2
            ' stays empty, so only one video attachment is written.
            Try
                link2 = rWWp.WWlink.Split("|")(1)
            Catch ex As Exception
                link2 = ""
            End Try

            '           BW  aktualieren
            BW.ReportProgress(xBW, String.Format("{0} | {1} ", rPj.PJprojektnr, rPj.PJname))


            '           Optionen übernehmen 
            Dim IsTyp_Anlage As Boolean = False
            Dim IsTyp_Abstellraum As Boolean = False : Dim IsTyp_Dachterrasse As Boolean = False
            Dim IsTyp_Provision As Boolean = False : Dim IsTyp_Barrierefrei As Boolean = False
            Dim IsTyp_Garage As Boolean = False : Dim IsTyp_Topliefer As Boolean = False
            Dim IsTyp_Einbauküche As Boolean = False

            ' A fresh WWW is passed as the unit record, so these flags come from the project's
            ' option string unless a new WWW already carries six characters in WWtext5.
            IsTyp_Anlage = CheckOption(PARWWY, PARWWZ, New WWW, rWWp, "Anlageobjekt")
            IsTyp_Abstellraum = CheckOption(PARWWY, PARWWZ, New WWW, rWWp, "Abstellraum")
            IsTyp_Dachterrasse = CheckOption(PARWWY, PARWWZ, New WWW, rWWp, "Dachterrasse")
            IsTyp_Provision = CheckOption(PARWWY, PARWWZ, New WWW, rWWp, "provisionspflichtig")
            IsTyp_Barrierefrei = CheckOption(PARWWY, PARWWZ, New WWW, rWWp, "barrierefrei")
            IsTyp_Garage = CheckOption(PARWWY, PARWWZ, New WWW, rWWp, "Garage")
            IsTyp_Einbauküche = CheckOption(PARWWY, PARWWZ, New WWW, rWWp, "Einbauküche")

            ' The lift flag lives in its own field, not in the option string, and is later written
            ' as a "fahrstuhl" element.
            If rWWp.WWlift = "J" Then IsTyp_Topliefer = True


            '           Immobilie  -----------------------------------------------------------------------------------------------------
            writer.WriteStartElement("immobilie")

            writer.WriteStartElement("verwaltung_objekt")

            writer.WriteElementString("objektadresse_freigeben", "true")

            ' The availability date is copied verbatim from WWtext4 without any reformatting.
            If rWWp.WWtext4 <> "" Then writer.WriteElementString("verfuegbar_ab", rWWp.WWtext4)

            Dim vStatus As String = "aktiv"
            Dim vPjStatus As String = A_BO.LadeCodebezeichnung("PROJEKTSTATUS", rPj.PJprojektstatus, "A").ToLower
            If vPjStatus.Contains("geplant") Then vStatus = "geplant"


            Dim vVideoUrlStr As String = rWWp.WWlink
            ' The raw link is also written into custom fields here, in addition to the FILMLINK
            ' attachments near the end.
            If vVideoUrlStr <> "" Then
                writer.WriteStartElement("user_defined_simplefield") : writer.WriteAttributeString("feldname", "Video URL")
                ' With two URLs, the first field is closed and a second field with the same name
                ' is opened. The shared WriteEndElement after the If closes whichever field is
                ' still open.
                If vVideoUrlStr.Split("|").Length > 1 Then
                    writer.WriteString(vVideoUrlStr.Split("|")(0))
                    writer.WriteEndElement()
                    writer.WriteStartElement("user_defined_simplefield") : writer.WriteAttributeString("feldname", "Video URL")
                    writer.WriteString(vVideoUrlStr.Split("|")(1))
                Else
                    writer.WriteString(vVideoUrlStr)
                End If

                writer.WriteEndElement()
            End If



            writer.WriteEndElement()  '  verwaltung_objekt

            writer.WriteStartElement("verwaltung_techn")


            '           Masterinfo
            writer.WriteElementString("gruppen_kennung", rWWp.WWguid)
            ' The same GUID serves as group id, master id, internal object number and OpenImmo id,
            ' which ties unit listings that use this GUID to this master.
            writer.WriteStartElement("master")
            writer.WriteAttributeString("visible", "true")
            writer.WriteString(rWWp.WWguid)
            writer.WriteEndElement()

            '           Objektnr 
            writer.WriteElementString("objektnr_intern", rWWp.WWguid)

            '           Objektnr 
            writer.WriteElementString("objektnr_extern", rPj.PJprojektnr)

            '           Aktion
            writer.WriteStartElement("aktion")
            ' Every export is flagged as a CHANGE action, whether or not the portal already holds
            ' the object.
            writer.WriteAttributeString("aktionart", "CHANGE")
            writer.WriteEndElement()

            '           open immo id ( = objekt id in wbw )
            writer.WriteElementString("openimmo_obid", rWWp.WWguid)

            '           standvom
            writer.WriteElementString("stand_vom", Format(rPj.PJaeda, "yyyy-MM-dd"))

            writer.WriteEndElement() '        verwaltung_techn 

            '           Objektkategorie 
            writer.WriteStartElement("objektkategorie")

            '           Nutzungsart 
            writer.WriteStartElement("nutzungsart")
            ' WOHNEN is always set, and ANLAGE is added only for the "Anlageobjekt" option.
            ' Marketing type KAUF and object type "wohnung" are fixed for every project.
            writer.WriteAttributeString("WOHNEN", "true")
            If IsTyp_Anlage = True Then writer.WriteAttributeString("ANLAGE", "true")

            writer.WriteEndElement() '       nutzungsart

            '           Vermarktungsart
            writer.WriteStartElement("vermarktungsart")
            writer.WriteAttributeString("KAUF", "true")
            writer.WriteEndElement() '   vermarktungsart

            '           Objektart
            writer.WriteStartElement("objektart")
            ' Passing Nothing as the value writes an empty "wohnung" element, which selects the
            ' object type with no subtype.
            writer.WriteElementString("wohnung", Nothing)
            writer.WriteEndElement() '    objektart


            writer.WriteEndElement()  '  objektkategorie

            '           Geo
            writer.WriteStartElement("geo")

            ' The address, country, region and coordinates are written only for non-rental
            ' projects, and "geo" is still opened and closed either way.
            If Not Projektart_Miete Then

                writer.WriteElementString("plz", rPj.PJplz)
                writer.WriteElementString("ort", rPj.PJort)

                writer.WriteElementString("strasse", rWWp.WWstrasse)
                writer.WriteElementString("hausnummer", rWWp.WWhnr)


                writer.WriteStartElement("land")
                writer.WriteAttributeString("iso_land", xml_isoland(rPj.PJland))
                writer.WriteEndElement() '   land

                Dim bundesland As String = ""
                ' A region is derived only for Austria, from the first digit of the postal code.
                ' For example, "4020" starts with "4" and gives Oberösterreich. A code starting
                ' with any other character leaves the region blank, and no element is written.
                If xml_isoland(rPj.PJland) = "AUT" Then
                    If rPj.PJplz.StartsWith("1") Then bundesland = "Wien"
                    If rPj.PJplz.StartsWith("2") Then bundesland = "Niederösterreich"
                    If rPj.PJplz.StartsWith("3") Then bundesland = "Niederösterreich"
                    If rPj.PJplz.StartsWith("4") Then bundesland = "Oberösterreich"
                    If rPj.PJplz.StartsWith("5") Then bundesland = "Salzburg"
                    If rPj.PJplz.StartsWith("7") Then bundesland = "Burgenland"
                    If rPj.PJplz.StartsWith("8") Then bundesland = "Steiermark"
                    If rPj.PJplz.StartsWith("9") Then bundesland = "Kärnten"
                    If rPj.PJplz.StartsWith("6") Then bundesland = "Tirol" 'von 6000 bis 6699
                    ' This must come after the Tirol line so that it overrides it. It is a string
                    ' comparison, so "6700" becomes Vorarlberg while "6691" stays Tirol.
                    If rPj.PJplz.StartsWith("6") AndAlso rPj.PJplz >= "6700" Then bundesland = "Vorarlberg"

                    If bundesland <> "" Then
                        writer.WriteElementString("bundesland", bundesland)
                    End If
                End If

                ' Coordinates are written only when the longitude is positive. InvariantCulture
                ' keeps a decimal point, so a value reads "16.37" even under German settings.
                If rWWp.WWgeol > 0 Then
                    writer.WriteStartElement("geokoordinaten")
                    writer.WriteAttributeString("laengengrad", rWWp.WWgeol.ToString(System.Globalization.CultureInfo.InvariantCulture))
                    writer.WriteAttributeString("breitengrad", rWWp.WWgeob.ToString(System.Globalization.CultureInfo.InvariantCulture))
                    writer.WriteEndElement()
                End If


            End If 'If Not Projektart_Miete Then

            writer.WriteEndElement()  ' geo


            '           Kontaktperson
            If rWWp.WWadnr > 0 Then

                '           Adresse aufbereiten
                Dim AdrAufb As New Adresse_aufbereitet(rWWp.WWadnr, "*", False, True)

                ' The contact block is written only when the web info names an address number. Its
                ' fields come from the formatted address object.
                writer.WriteStartElement("kontaktperson")

                '           Anrede
                writer.WriteElementString("anrede", AdrAufb.ADanredeText)
                writer.WriteElementString("vorname", AdrAufb.aaVNameoT)
                '           Name 
                writer.WriteElementString("name", AdrAufb.aaNName)
                '           Adresse
                writer.WriteElementString("strasse", xml_strasse(AdrAufb.aaStrasse))
                ' Street and house number are both taken from the single street string, and the
                ' two helper functions each return their part of it.
                writer.WriteElementString("hausnummer", xml_hausnummer(AdrAufb.aaStrasse))
                writer.WriteElementString("plz", AdrAufb.aaPlz)
                writer.WriteElementString("ort", AdrAufb.aaOrtsolo)
                '           eMail 
                writer.WriteElementString("email_direkt", AdrAufb.aaEmail)
                ' A configured feedback address takes precedence; otherwise, feedback goes to the
                ' contact's own e-mail.
                writer.WriteElementString("email_feedback", IIf(Parms.FeedbackEmail <> "", Parms.FeedbackEmail, AdrAufb.aaEmail))

                '           Telefon 
                writer.WriteElementString("tel_durchw", AdrAufb.aaTelf)

                '           internett
                writer.WriteElementString("url", AdrAufb.aaInternet)
                writer.WriteEndElement() '       kontaktperson


            End If

            ' Empty price and area elements are written because a master listing carries no unit
            ' figures.
            writer.WriteElementString("preise", "")

            writer.WriteElementString("flaechen", "")


            '           ausstattung
            writer.WriteStartElement("ausstattung")


            If IsTyp_Barrierefrei Then writer.WriteElementString("barrierefrei", "true")


            If IsTyp_Abstellraum = True Then writer.WriteElementString("abstellraum", "true")

            If IsTyp_Garage = True Then
                ' The GARAGE attribute is set to "1" only for the "Garage" option; no count is
                ' taken from the data.
                writer.WriteStartElement("stellplatzart")
                writer.WriteAttributeString("GARAGE", "1")
                writer.WriteEndElement() '   stellplatzart
            End If


            ' The lift is written with PERSONEN="1" when WWlift is "J".
            If IsTyp_Topliefer = True Then
                writer.WriteStartElement("fahrstuhl")
                writer.WriteAttributeString("PERSONEN", "1")
                writer.WriteEndElement() '   fahrstuhl
            End If


            writer.WriteEndElement() '       ausstattung


            '           zustand_angaben
            writer.WriteStartElement("zustand_angaben")

            '           Zustand
            writer.WriteStartElement("zustand")
            writer.WriteAttributeString("zustand_art", "ERSTBEZUG")
            writer.WriteEndElement() '       zustand
            '           Alter
            writer.WriteStartElement("alter")
            writer.WriteAttributeString("alter_attr", "NEUBAU")
            writer.WriteEndElement() '       alter


            '           Baujahr
            If rPj.PJbaubeginn > #1/1/2000# Then writer.WriteElementString("baujahr", rPj.PJbaubeginn.Year.ToString)


            '           Energiewerte
            If Hwbwert > 0 Or Hwbklasse <> " " Then
                ' Hwbwert is a string compared numerically, and a class of a single space counts
                ' as no class. The "energiepass" element appears only when at least one of the two
                ' is present.
                writer.WriteStartElement("energiepass")
                If Hwbwert > 0 Then writer.WriteElementString("hwbwert", Hwbwert.ToString(System.Globalization.CultureInfo.InvariantCulture))
                If Hwbklasse <> " " Then writer.WriteElementString("hwbklasse", Hwbklasse)
                writer.WriteEndElement() '       energiepass
            End If

            writer.WriteEndElement() '       zustand_angaben


            '           Freitext
            writer.WriteStartElement("freitexte")

            ' Title, description, location and equipment texts are written only for non-rental
            ' projects, so a rental project gets an empty "freitexte" element.
            If Not Projektart_Miete Then
                writer.WriteElementString("objekttitel", rPj.PJkurzzeichen)
                writer.WriteElementString("objektbeschreibung", rWWp.WWtext1)
                writer.WriteElementString("lage", rWWp.WWtext2)
                writer.WriteElementString("ausstatt_beschr", rWWp.WWtext3)
            End If
            writer.WriteEndElement() '          freitexte


            '           Anhaenge
            writer.WriteStartElement("anhaenge")

            Dim WWAList As New WWW_ANHANGListe

            '           Bilder
            Dim xProz_sort As Long = 0
            ' Only project-level attachments are loaded, those with an empty unit number, taking
            ' pictures ("B") first and ordering them by WAsort. The same list object is reloaded
            ' for documents below.
            WWAList.Load_WWW_ANHANG_Liste("", "WHERE WAprojektnr = " & rPj.PJprojektnr & " " &
                                                    "AND WAeinheitennr ='' " &
                                                    "AND WAbereich = '" & "B" & "' " &
                                                    "ORDER BY WAsort")

            For j As Long = 1 To WWAList.Count_WWW_ANHANG
                ' The counter is not reset between pictures and documents. With three pictures,
                ' the first document therefore gets sort number 4.
                xProz_sort += 1
                Dim rWWA As New WWW_ANHANG
                rWWA = WWAList.Get_WWW_ANHANG(j)
                xml_anhang(rWWA, rWWp.WWguid, xProz_sort, "B")
            Next

            '           Dokumente
            WWAList.Load_WWW_ANHANG_Liste("", "WHERE WAprojektnr = " & rPj.PJprojektnr & " And WAeinheitennr ='' " &
                                                    "AND WAbereich = 'D' " &
                                                    "ORDER BY WAsort")


            ' The list is indexed from 1, matching how Get_WWW_ANHANG is called in the picture
            ' loop.
            For j As Long = 1 To WWAList.Count_WWW_ANHANG
                xProz_sort += 1
                Dim rWWA As New WWW_ANHANG
                rWWA = WWAList.Get_WWW_ANHANG(j)
                xml_anhang(rWWA, rWWp.WWguid, xProz_sort, "D")
            Next


            ' Video einbinden
            If link1 <> "" Then
                ' Each video link becomes an external FILMLINK attachment titled "Video", and the
                ' URL is written as its path.
                writer.WriteStartElement("anhang")
                writer.WriteAttributeString("gruppe", "FILMLINK")
                writer.WriteAttributeString("location", "EXTERN")

                writer.WriteElementString("anhang_titel", "Video")

                writer.WriteStartElement("daten")
                writer.WriteElementString("pfad", link1)
                writer.WriteEndElement()
                writer.WriteEndElement()
            End If
            ' The second link is written only when WWlink contained a "|" followed by text.
            If link2 <> "" Then
                writer.WriteStartElement("anhang")
                writer.WriteAttributeString("gruppe", "FILMLINK")
                writer.WriteAttributeString("location", "EXTERN")

                writer.WriteElementString("anhang_titel", "Video")

                writer.WriteStartElement("daten")
                writer.WriteElementString("pfad", link2)
                writer.WriteEndElement()
                writer.WriteEndElement()
            End If


            writer.WriteEndElement() '       Anhaenge

            ' This closes "immobilie", leaving the writer at the same depth as before the pass so
            ' the next project can start its own block.
            writer.WriteEndElement() '    Immobilie
        Next

    End Sub

End Class
