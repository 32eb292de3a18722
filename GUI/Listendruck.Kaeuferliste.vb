' Rebuilds the report table ZREPORT4 as a buyer list for the selected project, in up to three
' passes that only insert rows after the table is emptied. The first pass turns each sales
' contract (KVKvertragsart '1') into one row of buyer names, addresses, contact lines, units,
' prices, bank guarantee and dates, drawn mostly from Kaufvertrag_aufbereitet. The second pass
' runs only without a date filter. It groups contract-less units with sales status '4' (and '3'
' under AlleSelect) by the interested party's address and writes one row per group. The third
' pass, behind FreieSelect, adds one row per unit without buyer data. The SortedList xList carries
' unit keys from the first pass into the second so no unit is listed twice there, and rPJ, read
' per contract, supplies project country and address to all passes.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports System.Security.Cryptography
Imports OleDb
Imports GBO
Imports GBO.Programmoptionen
Imports GBO.OP_Sus
Imports VELLENIA.syKonstanten
Imports Vintasoft.Imaging.Annotation
Imports Vintasoft.Imaging.Annotation.PdfFreeText
Imports Vintasoft.Imaging.Annotation.UI
Imports Vintasoft.Imaging.Annotation.VB.UI
Imports Vintasoft.Imaging
Imports Vintasoft.Imaging.Codecs.Decoders
Imports Vintasoft.Imaging.Codecs.Encoders
Imports Vintasoft.Imaging.ImageProcessing.Document.BookmarkProcessing
Imports Vintasoft.Imaging.ImageProcessing.VB.Document
Imports Vintasoft.Imaging.UI
Imports Vintasoft.Imaging.UI.VB
Imports Vintasoft.Imaging.Print
Imports Vintasoft.Imaging.Print.VB
Imports Vintasoft.Imaging.Utils
Imports Vintasoft.Imaging.VB
Imports Vintasoft.Imaging.Pdf.VB
Imports Vintasoft.Imaging.Pdf.Tree.OptionalContent
Imports Vintasoft.Imaging.Pdf.Tree
Imports Vintasoft.Imaging.Pdf.Tree.Navigation
Imports Vintasoft.Imaging.Pdf.Tree.VB.Navigation
Imports GBO.Eigentum

Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.xml

Partial Public Class Listendruck
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The parameters act as switches. DatSelect "1" or "2" keeps only contracts whose signature or
    ''' handover year matches txtSelJahr and also suppresses the reserved pass. AlleSelect admits
    ''' unsigned contracts and status '3' units. MitTGbez, xTopTGnichtPar, xBeideAdressen, xADbem
    ''' and xUnterschrift change how columns are filled. xReservierte and FreieSelect turn the
    ''' second and third passes on, and xHaupt and xTGmitPreis restrict the third. The result exists
    ''' only as rows in ZREPORT4; nothing is returned.
    ''' </summary>
    Public Sub Käuferliste(Optional DatSelect As String = "",
                           Optional FreieSelect As Boolean = False,
                           Optional MitTGbez As Boolean = False,
                           Optional xTop1z As Boolean = False,
                           Optional xHaupt As Boolean = False,
                           Optional xADbem As Boolean = False,
                           Optional AlleSelect As Boolean = False,
                           Optional xUnterschrift As Boolean = False,
                           Optional xBeideAdressen As Boolean = False,
                           Optional xReservierte As Boolean = True,
                           Optional xTopTGnichtPar As Boolean = False,
                           Optional xTGmitPreis As Boolean = False)

        Dim xKaufvertrag As KVERTRAG
        Dim xZ As Long
        Dim ir As Long
        Dim xrep4 As ZREPORT4
        Dim xKA As Kaufvertrag_aufbereitet
        Dim Kmv1 As String
        Dim Kmv2 As String
        Dim Zle As Long
        Dim xTopStatusListe As TOP_STATUSListe
        ' Keys are the project number followed directly by the unit number as text, so project 12
        ' and unit "A3" give "12A3"; key and value are the same string.
        Dim xList As SortedList = New SortedList

        ' Created up front so the error message in the Catch block can read its fields even if the
        ' failure happens before the first contract is fetched.
        xKaufvertrag = New KVERTRAG
        '###############################################################################
        'Report vorbereiten --> Tabelle löschen
        '###############################################################################
        A_BO.Delete_ALL("ZREPORT4", "1=1")
        '###############################################################################

        Dim xKaufliste As KVERTRAGListe = New KVERTRAGListe
        '###############################################################################
        'Report vorbereiten --> Kaufverträge nach der Reihe holen und verarbeiten
        '###############################################################################
        If txtSelProjektnr.Value <> 0 Then
            ' The filter is built in the shared global gSQLwhere, which this method overwrites; a
            ' project number of 0 selects contracts of all projects.
            VELLENIA.syKonstanten.gSQLwhere = "WHERE KVKprojektnr = " & txtSelProjektnr.Value & " AND KVKvertragsart = '1'"
        Else
            VELLENIA.syKonstanten.gSQLwhere = "WHERE KVKvertragsart = '1'"
        End If
        If Me.SelBaulos Then
            If Me.txtSelBaulos.SelectedItem IsNot Nothing Then
                If Me.txtSelBaulos.SelectedItem.DataValue <> "" Then
                    ' Single quotes in the building-lot value are doubled before it is placed
                    ' inside the SQL string literal, and the title field xTitel is extended in
                    ' step so the heading names the lot.
                    VELLENIA.syKonstanten.gSQLwhere = VELLENIA.syKonstanten.gSQLwhere & "AND KVKbaulos = '" & Replace(CStr(txtSelBaulos.SelectedItem.DataValue), "'", "''") & "'"
                    xTitel = xTitel & "  (Bauteil " & txtSelBaulos.SelectedItem.DataValue & ")"
                End If
            End If
        End If
        ' All matching contracts are loaded at once; Get_KVERTRAG is then addressed by position, 1
        ' to Count_KVERTRAG.
        xKaufliste.Load_KVERTRAG_Liste("", VELLENIA.syKonstanten.gSQLwhere)
        '-------------------------------------
        Try
            '-------------------------------------
            For xZ = 1 To xKaufliste.Count_KVERTRAG
                xKaufvertrag = New KVERTRAG
                xKaufvertrag = xKaufliste.Get_KVERTRAG(xZ)
                ' A contract is listed when its signature date lies after 1/1/1900, when PARSY7.x3
                ' is anything but "U", or when AlleSelect is set. So with PARSY7.x3 = "U" and
                ' AlleSelect off, contracts without a signature date are left out.
                If xKaufvertrag.KVKunterschrift > #1/1/1900# Or PARSY7.x3 <> "U" Or AlleSelect = True Then
                    '----------------------------------
                    xKA = New Kaufvertrag_aufbereitet(xKaufvertrag.KVKvertragsnr, "TH")
                    '----------------------------------
                    xrep4 = New ZREPORT4
                    xrep4.PJprojektnr = xKaufvertrag.KVKprojektnr
                    ' rPJ is a member reread for every contract. Its PJland drives the
                    ' foreign-address, "IT" and ADuid branches. After the loop it still holds the
                    ' project of the last contract read, which the reserved and free-unit passes
                    ' use for country checks and the fallback address.
                    rPJ = rPJ.Read_PROJEKT(xKaufvertrag.KVKprojektnr)
                    xrep4.PJname = xKaufvertrag._PJname
                    xrep4.PJkurzzeichen = xKaufvertrag._PJkurzzeichen
                    '----------------------------------
                    xrep4.KVKvertragsnr = xKaufvertrag.KVKvertragsnr
                    ' Code values such as tax type, binding, language and floor are stored as
                    ' display text looked up through A_BO's code-table functions, not as raw
                    ' codes.
                    xrep4.KVKsteuertyp = A_BO.LadeCodebezeichnung_2("STEUERTYP", xKaufvertrag.KVKsteuertyp, "A")
                    If xKaufvertrag.KVKdatum > #1/1/1900# Then
                        ' Dates not after 1/1/1900 count as unset and leave the column at its
                        ' default.
                        xrep4.KVKdatum = Format(xKaufvertrag.KVKdatum, gDatfmt)
                    End If
                    ' Planned and actual gross price and usable area are totals from the prepared
                    ' contract (kaTop* properties), not fields of the contract record.
                    xrep4.KVKbruttoPlan = xKA.kaTopbruttoSOLL
                    xrep4.KVKbruttoIst = xKA.kaTopbruttoIST
                    xrep4.KVKnfl = xKA.kaTopFläche
                    xrep4.KVKwbf = xKaufvertrag.KVKwbf
                    ' Contract rows sort by the contract's _ADsube value, whereas reserved rows
                    ' use name plus first name.
                    xrep4.Sort = xKaufvertrag._ADsube
                    '----------------------------------
                    xrep4.Kaeufer = xKA.kaKäufer1 & vbNewLine & xKA.kaKäufer2
                    xrep4.Adressherkunft = xKA.kaQuelle
                    xrep4.Bindung = A_BO.LadeCodebezeichnung("BINDUNG", xKaufvertrag.KVKfreikonv, "A")
                    xrep4.Steuerprozent = xKaufvertrag.KVKmwstproz
                    '----------------------------------
                    xrep4.Anschrift = xKA.kaStrasse & vbNewLine & Trim(xKA.kaPLZ) & " " & xKA.kaOrtSolo
                    ' When the buyer's country differs from the project's, the country code is put
                    ' before postcode and town. For example, a buyer land "DE" in a project with
                    ' land "IT" gives "DE <postcode> <town>" as the second address line.
                    If xKA.kaLand <> rPJ.PJland Then xrep4.Anschrift = xKA.kaStrasse & vbNewLine & xKA.kaLand & " " & Trim(xKA.kaPLZ) & " " & xKA.kaOrtSolo
                    ' Two-address mode needs the switch, a second address number, and a second
                    ' street that is non-empty and differs from the first. Anschrift then has four
                    ' lines: street 1, postcode/town 1, street 2, postcode/town 2. The blank line
                    ' in Kaeufer puts the second buyer on line three, level with the second
                    ' street, when kaKäufer1 is a single line.
                    If xBeideAdressen And xKaufvertrag.KVKadnr2 > 0 And xKA.kaStrasse2 <> "" And xKA.kaStrasse2 <> xKA.kaStrasse Then
                        xrep4.Kaeufer = xKA.kaKäufer1 & vbNewLine & vbNewLine & xKA.kaKäufer2
                        If xKA.kaStrasse <> xKA.kaStrasse2 Then
                            If xKA.kaLand2 <> rPJ.PJland Then
                                xrep4.Anschrift = xrep4.Anschrift & vbNewLine & xKA.kaStrasse2 & vbNewLine & xKA.kaLand2 & " " & Trim(xKA.kaPLZ2) & " " & xKA.kaOrt2Solo
                            Else
                                xrep4.Anschrift = xrep4.Anschrift & vbNewLine & xKA.kaStrasse2 & vbNewLine & Trim(xKA.kaPLZ2) & " " & xKA.kaOrt2Solo
                            End If
                        End If
                    End If
                    ' ADtelp always has two lines, one per buyer: the private number, followed by
                    ' " / " and the company number only when a company number exists.
                    If xKA.kaTelefonFirma1 <> "" Then
                        xrep4.ADtelp = xKA.kaTelefon1 & " / " & xKA.kaTelefonFirma1 & vbNewLine
                    Else
                        xrep4.ADtelp = xKA.kaTelefon1 & vbNewLine
                    End If
                    If xKA.kaTelefonFirma2 <> "" Then
                        xrep4.ADtelp = xrep4.ADtelp & xKA.kaTelefon2 & " / " & xKA.kaTelefonFirma2
                    Else
                        xrep4.ADtelp = xrep4.ADtelp & xKA.kaTelefon2
                    End If
                    ' ADtelf and ADemail are always two lines, first buyer then second, even when
                    ' a value is empty.
                    xrep4.ADtelf = xKA.kaTelefonFirma1 & vbNewLine & xKA.kaTelefonFirma2
                    xrep4.ADemail = xKA.kaEmail1 & vbNewLine & xKA.kaEmail2

                    ' Zl counts the phone numbers already in ADtelmail, so at most three are
                    ' listed before the e-mail addresses.
                    Dim Zl As Long = 1
                    ' Single-address mode merges both buyers' numbers into one list, skipping
                    ' second-buyer values equal to the first buyer's; the Else branch gives each
                    ' buyer its own block instead.
                    If (xBeideAdressen = False Or xKaufvertrag.KVKadnr2 = 0 Or xKA.kaStrasse2 = "" Or xKA.kaStrasse2 = xKA.kaStrasse) Then
                        '#######################################################################################
                        xrep4.ADtelmail = xKA.kaMobil1
                        ' Each line either fills an empty ADtelmail or appends a non-empty value
                        ' while Zl is below 3; the trailing assignment to Zl belongs to the nested
                        ' If and runs only on an append. Example: Mobil1 "a", Mobil2 "b",
                        ' Mobil1Firma "c", Tel1 "d". This gives "a", then lines a, b with Zl 2,
                        ' then a, b, c with Zl 3, and "d" is dropped. A value that merely fills
                        ' the empty field is not counted.
                        If xrep4.ADtelmail = "" Then xrep4.ADtelmail = xKA.kaMobil2 Else If xKA.kaMobil2 <> "" And xKA.kaMobil2 <> xKA.kaMobil1 Then xrep4.ADtelmail = xrep4.ADtelmail & vbNewLine & xKA.kaMobil2 : Zl = 2
                        If xrep4.ADtelmail = "" Then xrep4.ADtelmail = xKA.kaMobil1Firma Else If xKA.kaMobil1Firma <> "" And Zl < 3 Then xrep4.ADtelmail = xrep4.ADtelmail & vbNewLine & xKA.kaMobil1Firma : Zl = Zl + 1
                        If xrep4.ADtelmail = "" Then xrep4.ADtelmail = xKA.kaMobil2Firma Else If xKA.kaMobil2Firma <> "" And Zl < 3 And xKA.kaMobil2Firma <> xKA.kaMobil1Firma Then xrep4.ADtelmail = xrep4.ADtelmail & vbNewLine & xKA.kaMobil2Firma : Zl = Zl + 1
                        If xrep4.ADtelmail = "" Then xrep4.ADtelmail = xKA.kaTel1 Else If xKA.kaTel1 <> "" And Zl < 3 Then xrep4.ADtelmail = xrep4.ADtelmail & vbNewLine & xKA.kaTel1 : Zl = Zl + 1
                        If xrep4.ADtelmail = "" Then xrep4.ADtelmail = xKA.kaTel2 Else If xKA.kaTel2 <> "" And Zl < 3 And xKA.kaTel2 <> xKA.kaTel1 Then xrep4.ADtelmail = xrep4.ADtelmail & vbNewLine & xKA.kaTel2 : Zl = Zl + 1
                        If xrep4.ADtelmail = "" Then xrep4.ADtelmail = xKA.kaTel1Firma Else If xKA.kaTel1Firma <> "" And Zl < 3 Then xrep4.ADtelmail = xrep4.ADtelmail & vbNewLine & xKA.kaTel1Firma : Zl = Zl + 1
                        If xrep4.ADtelmail = "" Then xrep4.ADtelmail = xKA.kaTel2Firma Else If xKA.kaTel2Firma <> "" And Zl < 3 And xKA.kaTel2Firma <> xKA.kaTel1Firma Then xrep4.ADtelmail = xrep4.ADtelmail & vbNewLine & xKA.kaTel2Firma : Zl = Zl + 1
                        ' E-mail addresses are appended without the Zl limit, so the field can end
                        ' with up to three numbers plus two e-mails.
                        If xrep4.ADtelmail = "" Then xrep4.ADtelmail = xKA.kaEmail1 Else If xKA.kaEmail1 <> "" Then xrep4.ADtelmail = xrep4.ADtelmail & vbNewLine & xKA.kaEmail1
                        If xrep4.ADtelmail = "" Then xrep4.ADtelmail = xKA.kaEmail2 Else If xKA.kaEmail2 <> "" And xKA.kaEmail2 <> xKA.kaEmail1 Then xrep4.ADtelmail = xrep4.ADtelmail & vbNewLine & xKA.kaEmail2
                        '#######################################################################################

                    Else
                        ' In separate-address mode the first buyer gets one number: the first
                        ' non-empty of mobile, company mobile, phone and company phone. E-mail 1
                        ' follows on its own line.
                        xrep4.ADtelmail = xKA.kaMobil1
                        If xrep4.ADtelmail = "" Then xrep4.ADtelmail = xKA.kaMobil1Firma
                        If xrep4.ADtelmail = "" Then xrep4.ADtelmail = xKA.kaTel1
                        If xrep4.ADtelmail = "" Then xrep4.ADtelmail = xKA.kaTel1Firma
                        ' When no number was found, e-mail 1 becomes the first line and a trailing
                        ' line break keeps the block at two lines.
                        If xrep4.ADtelmail = "" Then xrep4.ADtelmail = xKA.kaEmail1 & vbNewLine Else xrep4.ADtelmail = xrep4.ADtelmail & vbNewLine & xKA.kaEmail1

                        ' Kmv1 takes the second buyer's first contact value that differs from the
                        ' matching first-buyer value, in the order mobile, company mobile, phone,
                        ' company phone. An empty second value assigns nothing, so the search
                        ' moves on. The second e-mail is added only if it differs from the first.
                        Kmv1 = ""
                        If xKA.kaMobil2 <> xKA.kaMobil1 Then Kmv1 = xKA.kaMobil2
                        If Kmv1 = "" And xKA.kaMobil2Firma <> xKA.kaMobil1Firma Then Kmv1 = xKA.kaMobil2Firma
                        If Kmv1 = "" And xKA.kaTel2 <> xKA.kaTel1 Then Kmv1 = xKA.kaTel2
                        If Kmv1 = "" And xKA.kaTel2Firma <> xKA.kaTel1Firma Then Kmv1 = xKA.kaTel2Firma
                        If Kmv1 = "" Then
                            If xKA.kaEmail2 <> xKA.kaEmail1 Then Kmv1 = xKA.kaEmail2
                        Else
                            If xKA.kaEmail2 <> xKA.kaEmail1 Then Kmv1 = Kmv1 & vbNewLine & xKA.kaEmail2
                        End If
                        ' The second buyer's block is appended only when at least one of its
                        ' values differed from the first buyer's.
                        If Kmv1 <> "" Then xrep4.ADtelmail = xrep4.ADtelmail & vbNewLine & Kmv1
                    End If
                    '----------------------------------
                    For Zle = 1 To xKA.kaTopsW.Count
                        ' Every unit of a listed contract goes into xList so the reserved section
                        ' skips it. A unit found in two contracts is entered once.
                        If Not xList.Contains(xKA.kaTopsW.GetByIndex(Zle - 1).KVTprojektnr & xKA.kaTopsW.GetByIndex(Zle - 1).KVTeinheitennr) Then xList.Add(xKA.kaTopsW.GetByIndex(Zle - 1).KVTprojektnr & xKA.kaTopsW.GetByIndex(Zle - 1).KVTeinheitennr, xKA.kaTopsW.GetByIndex(Zle - 1).KVTprojektnr & xKA.kaTopsW.GetByIndex(Zle - 1).KVTeinheitennr)
                        ' The first unit starts Tops and TopsPar, and each later unit is added on
                        ' a new line, so the two columns stay line-for-line aligned. GetByIndex is
                        ' zero-based, hence Zle - 1 for the one-based counter.
                        If Zle = 1 Then
                            xrep4.Tops = xKA.kaTopsW.GetByIndex(Zle - 1).KVTeinheitennr
                            xrep4.TopsPar = xKA.kaTopsW.GetByIndex(Zle - 1)._TOPparifizierung
                        Else
                            xrep4.Tops = xrep4.Tops & vbNewLine & xKA.kaTopsW.GetByIndex(Zle - 1).KVTeinheitennr
                            xrep4.TopsPar = xrep4.TopsPar & vbNewLine & xKA.kaTopsW.GetByIndex(Zle - 1)._TOPparifizierung
                        End If
                    Next
                    ' A contract with no listed units gets the fixed text "zzzzz" instead of an
                    ' empty Tops; in a text ordering this falls after unit numbers made of digits.
                    If xrep4.Tops = "" Then xrep4.Tops = "zzzzz"
                    If MitTGbez Then
                        ' With MitTGbez the parity column is replaced by the prepared list
                        ' kaTopsListeAP, turning its ", " and " und " separators into line breaks,
                        ' so "1, 2 und 3" becomes three lines.
                        xrep4.TopsPar = xKA.kaTopsListeAP.Replace(", ", vbNewLine).Replace(" und ", vbNewLine)
                    Else
                        ' Without MitTGbez, the secondary units from kaTopsTG are also recorded in
                        ' xList. They are listed in TopTG by parity value, or by unit number when
                        ' xTopTGnichtPar is set.
                        For Zle = 1 To xKA.kaTopsTG.Count
                            If Not xList.Contains(xKA.kaTopsTG.GetByIndex(Zle - 1).KVTprojektnr & xKA.kaTopsTG.GetByIndex(Zle - 1).KVTeinheitennr) Then xList.Add(xKA.kaTopsTG.GetByIndex(Zle - 1).KVTprojektnr & xKA.kaTopsTG.GetByIndex(Zle - 1).KVTeinheitennr, xKA.kaTopsTG.GetByIndex(Zle - 1).KVTprojektnr & xKA.kaTopsTG.GetByIndex(Zle - 1).KVTeinheitennr)
                            If Zle = 1 Then
                                If Not xTopTGnichtPar Then xrep4.TopTG = xKA.kaTopsTG.GetByIndex(Zle - 1)._TOPparifizierung Else xrep4.TopTG = xKA.kaTopsTG.GetByIndex(Zle - 1).KVTeinheitennr
                            Else
                                If Not xTopTGnichtPar Then xrep4.TopTG = xrep4.TopTG & vbNewLine & xKA.kaTopsTG.GetByIndex(Zle - 1)._TOPparifizierung Else xrep4.TopTG = xrep4.TopTG & vbNewLine & xKA.kaTopsTG.GetByIndex(Zle - 1).KVTeinheitennr
                            End If
                        Next
                    End If
                    ' Projects with land "IT" replace both unit columns with the prepared text
                    ' lists, split into lines the same way. This runs after the per-unit loop and
                    ' the MitTGbez branch, so it overrides both.
                    If rPJ.PJland = "IT" Then
                        xrep4.Tops = xKA.kaTopsListe.Replace(", ", vbNewLine).Replace(" und ", vbNewLine)
                        xrep4.TopsPar = xKA.kaTopsListeP.Replace(", ", Chr(13) & Chr(10)).Replace(" und ", Chr(13) & Chr(10))
                    End If
                    xrep4.TopGeschoss = xKA.kaTopGeschoss
                    xrep4.KVdatU = xKA.kaUnterschrift
                    '###################
                    xrep4.BGbank = xKA.baBank
                    xrep4.BGbetrag = xKA.baBankBetrag
                    xrep4.BGeinmal = xKA.baBankEinmal
                    xrep4.BGdatE = xKA.baBankgarantieStart
                    xrep4.BGdatA = xKA.baBankgarantieEnde
                    xrep4.BGart = xKA.baBankGarantieart
                    xrep4.BGus = xKA.kaUnterzeichnet
                    '###################
                    xrep4.KVKbemerkungen = xKaufvertrag.KVKbemerkungen
                    ' A third address number marks a separate contact and mail recipient. Its
                    ' name, street/town and phone/e-mail are appended to the remarks under a
                    ' heading, and its individual parts are loaded through Adresse_aufbereitet
                    ' into the K* columns.
                    If xKaufvertrag.KVKadnr3 > 0 Then

                        If xrep4.KVKbemerkungen <> "" Then
                            xrep4.KVKbemerkungen = xrep4.KVKbemerkungen & vbNewLine & "KONTAKT u. Postzusendung:" & vbNewLine & _
                                                           xKA.kaKontaktName & vbNewLine & xKA.kaKontaktStrasseOrt & vbNewLine & xKA.kaKontaktTelEmail
                        Else
                            xrep4.KVKbemerkungen = "KONTAKT u. Postzusendung:" & vbNewLine & xKA.kaKontaktName & vbNewLine & xKA.kaKontaktStrasseOrt & vbNewLine & xKA.kaKontaktTelEmail
                        End If
                        Dim xAdr As New GBO.Adresse_aufbereitet(xKaufvertrag.KVKadnr3, "*", False, True)
                        xrep4.KAnrede = xAdr.ADanredeText
                        xrep4.KTitel = xAdr.ADtitelText
                        xrep4.KVorname = xAdr.aaVNameoT
                        xrep4.KNachname = xAdr.aaNName
                        xrep4.KStrasse = xAdr.aaStrasse
                        xrep4.KOrt = xAdr.aaOrt
                        xrep4.KEmail = xAdr.aaEmail
                        xrep4.KTelefon = xAdr.aaTelefon1
                    End If
                    ' xADbem replaces the remarks with the prepared kaBemerkungen, which also
                    ' discards the contact block added just above; the K* columns stay filled.
                    If xADbem Then xrep4.KVKbemerkungen = xKA.kaBemerkungen
                    '###################
                    xrep4.KVKobjadresse = xKaufvertrag.KVKobjadresse
                    ' The object address falls back in this order: contract value, building-lot
                    ' address of the prepared contract, then project street with postcode and
                    ' town. The double Trim keeps a missing postcode from leaving a leading space.
                    If xrep4.KVKobjadresse = "" Then xrep4.KVKobjadresse = xKA.kaBaulosAnschrift
                    If xrep4.KVKobjadresse = "" Then xrep4.KVKobjadresse = rPJ.PJstrasse & vbNewLine & Trim(Trim(rPJ.PJplz) & " " & rPJ.PJort)
                    xrep4.KVKgarantie = xKA.baBankgarantie10
                    ' Unless xUnterschrift is set, the signature column starts with the contract
                    ' date, and a signature date after 1/1/1900 replaces it. With xUnterschrift
                    ' set and no signature, the column keeps its default.
                    If xUnterschrift = False Then xrep4.KVKunterschrift = Format(xKaufvertrag.KVKdatum, gDatfmt)
                    If xKaufvertrag.KVKunterschrift > #1/1/1900# Then
                        xrep4.KVKunterschrift = Format(xKaufvertrag.KVKunterschrift, gDatfmt)
                    End If
                    ' The handover date is formatted without the 1900 check used for the other
                    ' dates.
                    xrep4.KVKuebergabe = Format(xKaufvertrag.KVKuebergabe, gDatfmt)
                    xrep4.AnzTops = xKA.kaTopsW.Count
                    ' IIf evaluates both branches every time. Projects with land "IT" show both
                    ' buyers' Svnr values on two lines; all others show only raUid1.
                    xrep4.ADuid = IIf(rPJ.PJland = "IT", xKA.raSvnr1 & vbNewLine & xKA.raSvnr2, xKA.raUid1)
                    ' Telefon takes the first buyer's first non-empty value of mobile, company
                    ' mobile, phone and company phone.
                    xrep4.Telefon = xKA.kaMobil1
                    If xrep4.Telefon = "" Then xrep4.Telefon = xKA.kaMobil1Firma
                    If xrep4.Telefon = "" Then xrep4.Telefon = xKA.kaTel1
                    If xrep4.Telefon = "" Then xrep4.Telefon = xKA.kaTel1Firma
                    xrep4.Email = xKA.kaEmail1
                    xrep4.Strasse = xKA.kaStrasse
                    xrep4.Plz = xKA.kaPLZ
                    xrep4.Ort = xKA.kaOrt
                    xrep4.ADsprache = A_BO.LadeCodebezeichnung("SPRACHE", xKA.kaSprache, "A")
                    xrep4.Anrede = xKA.kaAnrede1
                    xrep4.Titel = xKA.kaTitel1
                    xrep4.Vorname = xKA.kaVname1
                    xrep4.Nachname = xKA.kaFname1
                    xrep4.Baulos = xKA.kaBaulos
                    xrep4.TopsTG2 = xKA.kaTG2Liste
                    xrep4.TopsRest = xKA.kaRestListe
                    ' A non-empty second family name means a second buyer, who becomes the second
                    ' line of each person column. The number search here runs mobile, phone,
                    ' company mobile, company phone, a different order from the first buyer's.
                    ' Street and town get a second line only when the streets differ; Plz never
                    ' does.
                    If xKA.kaFname2 <> "" Then
                        Kmv2 = xKA.kaMobil2
                        If Kmv2 = "" Then Kmv2 = xKA.kaTel2
                        If Kmv2 = "" Then Kmv2 = xKA.kaMobil2Firma
                        If Kmv2 = "" Then Kmv2 = xKA.kaTel2Firma
                        xrep4.Telefon = xrep4.Telefon & vbNewLine & Kmv2
                        xrep4.Email = xrep4.Email & vbNewLine & xKA.kaEmail2
                        xrep4.Anrede = xrep4.Anrede & vbNewLine & xKA.kaAnrede2
                        xrep4.Titel = xrep4.Titel & vbNewLine & xKA.kaTitel2
                        xrep4.Vorname = xrep4.Vorname & vbNewLine & xKA.kaVname2
                        xrep4.Nachname = xrep4.Nachname & vbNewLine & xKA.kaFname2
                        If xKA.kaStrasse <> xKA.kaStrasse2 Then
                            xrep4.Strasse = xrep4.Strasse & vbNewLine & xKA.kaStrasse2
                            xrep4.Ort = xrep4.Ort & vbNewLine & xKA.kaOrt2
                        End If
                    End If
                    '----------------------------------
                    Select Case DatSelect
                        ' With a date filter, only contracts whose signature ("1") or handover
                        ' ("2") year equals the text in txtSelJahr are stored; the year is
                        ' compared as a string.
                        Case "1"
                            If xKaufvertrag.KVKunterschrift.Year.ToString = txtSelJahr.Text Then
                                xrep4.Insert_ZREPORT4(xrep4)
                            End If
                        Case "2"
                            If xKaufvertrag.KVKuebergabe.Year.ToString = txtSelJahr.Text Then
                                xrep4.Insert_ZREPORT4(xrep4)
                            End If
                        Case Else
                            xrep4.Insert_ZREPORT4(xrep4)
                    End Select
                    '----------------------------------
                End If
            Next
            '-------------------------------------
            If DatSelect = "" And xReservierte Then
                ' This reserved pass runs only without a date filter. Two collections are loaded
                ' with the same filter and order: one is walked, and the other is read at position
                ' xZ + 1 to see the next row. Only rows with status '4' (plus '3' under
                ' AlleSelect) and contract number 0 are considered.
                Dim xTopStatusColl As New TOP_STATUSListe
                Dim xTopStatusSelectColl As New TOP_STATUSListe
                Dim xzr4 As ZREPORT4
                Dim xTSx As TOP_STATUS
                Dim xTS As TOP_STATUS
                Dim xPA As Adresse_aufbereitet
                Dim xTopstatus2 As TOP_STATUS
                Dim xTopstat As Adresse_aufbereitet
                Dim xYY As TOPS

                If AlleSelect = False Then
                    xTopStatusColl.Load_TOP_STATUS_Liste("", " WHERE TSTvkstatus = '4' AND TSTvertragsnr = 0 AND TSTprojektnr = " & txtSelProjektnr.Value & " ORDER BY TSTeinheitennr, ADsube", Nothing)
                    xTopStatusSelectColl.Load_TOP_STATUS_Liste("", "WHERE TSTvkstatus = '4' AND TSTvertragsnr = 0 AND TSTprojektnr = " & txtSelProjektnr.Value & " ORDER BY TSTeinheitennr, ADsube", Nothing)
                Else
                    xTopStatusColl.Load_TOP_STATUS_Liste("", " WHERE (TSTvkstatus = '4' OR TSTvkstatus = '3') AND TSTvertragsnr = 0 AND TSTprojektnr = " & txtSelProjektnr.Value & " ORDER BY TSTeinheitennr, ADsube", Nothing)
                    xTopStatusSelectColl.Load_TOP_STATUS_Liste("", "WHERE (TSTvkstatus = '4' OR TSTvkstatus = '3') AND TSTvertragsnr = 0 AND TSTprojektnr = " & txtSelProjektnr.Value & " ORDER BY TSTeinheitennr, ADsube", Nothing)
                End If
                For xZ = 1 To xTopStatusColl.Count_TOP_STATUS
                    xzr4 = New ZREPORT4
                    xTSx = xTopStatusColl.Get_TOP_STATUS(xZ)
                    If xTSx.TSTeinheitennr = "" Then Continue For
                    ' Units already placed in a contract row or in an earlier reserved group are
                    ' skipped, so each group is written once, from its first row.
                    If xTSx.TSTeinheitennr <> "" And xList.Contains(CStr(xTSx.TSTprojektnr) & xTSx.TSTeinheitennr) Then Continue For
                    xTopstatus2 = New TOP_STATUS()
                    ' If the next row is for the same unit, its address becomes the second party;
                    ' on the last row xTopstatus2 stays a new object.
                    If xZ < xTopStatusColl.Count_TOP_STATUS Then xTopstatus2 = xTopStatusSelectColl.Get_TOP_STATUS(xZ + 1)
                    ' Pairing example, rows ordered by unit: unit 5 with address 100, unit 5 with
                    ' address 200, unit 7 with address 100. Row 1 keeps 200 as partner, and the
                    ' query below collects all open units of either address, here 5 and 7, adding
                    ' both to xList. Rows 2 and 3 are then skipped. When the next unit differs,
                    ' the partner address becomes 0.
                    If xTSx.TSTeinheitennr = "" Or xTSx.TSTeinheitennr <> xTopstatus2.TSTeinheitennr Then xTopstatus2.TSTadnr = 0
                    xTopStatusListe = New TOP_STATUSListe
                    If AlleSelect = False Then
                        ' All open units held by either of the two addresses in the project are
                        ' loaded; every one of them is merged into the single report row xzr4.
                        xTopStatusListe.Load_TOP_STATUS_Liste("", "WHERE  TSTvkstatus = '4' AND TSTprojektnr = " & txtSelProjektnr.Value & " AND TSTvertragsnr = 0 AND (TSTadnr = " & xTSx.TSTadnr & " OR TSTadnr = " & xTopstatus2.TSTadnr & ") ORDER BY TSTeinheitennr, ADsube", Nothing)
                    Else
                        xTopStatusListe.Load_TOP_STATUS_Liste("", "WHERE (TSTvkstatus = '4' OR TSTVKSTATUS='3') AND TSTprojektnr = " & txtSelProjektnr.Value & " AND TSTvertragsnr = 0 AND (TSTadnr = " & xTSx.TSTadnr & " OR TSTadnr = " & xTopstatus2.TSTadnr & ") ORDER BY TSTeinheitennr, ADsube", Nothing)
                    End If
                    For ir = 1 To xTopStatusListe.Count_TOP_STATUS
                        xTS = New TOP_STATUS
                        xTS = xTopStatusListe.Get_TOP_STATUS(ir)
                        xYY = New TOPS
                        ' Unit master data is read using the project in txtSelProjektnr; a unit
                        ' that is not found is skipped.
                        xYY = xYY.Read_TOPS(CLng(txtSelProjektnr.Value), xTS.TSTeinheitennr, "")
                        If IsNothing(xYY) Then Continue For
                        Try
                            ' SortedList.Add throws for a key already present. The Catch at the
                            ' end of this block swallows that, so a unit already listed, such as
                            ' unit 5 seen through both addresses, adds nothing further. Any later
                            ' failure in the block likewise skips only the rest of that unit.
                            xList.Add(CStr(xYY.TOPprojektnr) & xYY.TOPeinheitennr, CStr(xYY.TOPprojektnr) & xYY.TOPeinheitennr)
                            ' Prices and usable area are summed over the group's units; two units
                            ' priced 200,000 and 150,000 give a planned total of 350,000.
                            xzr4.KVKbruttoPlan += xYY.TOPvkpreisbrutto
                            xzr4.KVKbruttoIst += xYY.TOPvkISTbrutto
                            xzr4.KVKnfl += xYY.TOPnutzflaeche
                            ' Building lot and floor come from the first unit that supplies them.
                            If xzr4.Baulos = "" Then xzr4.Baulos = xYY.TOPbaulos

                            If xzr4.TopGeschoss = "" Then xzr4.TopGeschoss = A_BO.LadeCodebezeichnung("GESCHOSS", xYY.TOPgeschoss, "A")
                            ' Without xUnterschrift, the signature column shows up to the first 10
                            ' characters of the first status remark found. Math.Min keeps
                            ' Substring within a shorter remark, so a 4-character remark is copied
                            ' whole.
                            If xUnterschrift = False And xzr4.KVKunterschrift = "" And Len(xTS.TSTbemerkung) > 0 Then
                                xzr4.KVKunterschrift = xTS.TSTbemerkung.Substring(0, Math.Min(10, xTS.TSTbemerkung.Length))
                            End If
                            If rPJ.PJland <> "IT" Then
                                ' Outside "IT", units whose EINHEITENART code maps to "1" through
                                ' LadeCodebezeichnung_3 go into the unit columns. All others go
                                ' into TopTG and into either TopsTG2 or TopsRest.
                                If A_BO.LadeCodebezeichnung_3("EINHEITENART", xYY.TOPeinheitenart, "A") = "1" Then
                                    If Len(xzr4.Tops) > 0 Then
                                        xzr4.Tops = xzr4.Tops & vbNewLine & xTS.TSTeinheitennr
                                        xzr4.TopsPar = xzr4.TopsPar & vbNewLine & xYY.TOPparifizierung
                                    Else
                                        xzr4.Tops = xTS.TSTeinheitennr
                                        xzr4.TopsPar = xYY.TOPparifizierung
                                    End If
                                Else
                                    If MitTGbez Then
                                        If Len(xzr4.TopTG) > 0 Then
                                            If Not xTopTGnichtPar Then
                                                ' With MitTGbez each TopTG entry is prefixed by the
                                                ' LadeCodebezeichnung_4 text for the unit type.
                                                xzr4.TopTG = xzr4.TopTG & vbNewLine & A_BO.LadeCodebezeichnung_4("EINHEITENART", xYY.TOPeinheitenart, "A") & xYY.TOPparifizierung
                                            Else
                                                xzr4.TopTG = xzr4.TopTG & vbNewLine & A_BO.LadeCodebezeichnung_4("EINHEITENART", xYY.TOPeinheitenart, "A") & xYY.TOPeinheitennr
                                            End If
                                        Else
                                            If Not xTopTGnichtPar Then
                                                xzr4.TopTG = A_BO.LadeCodebezeichnung_4("EINHEITENART", xYY.TOPeinheitenart, "A") & xYY.TOPparifizierung
                                            Else
                                                xzr4.TopTG = A_BO.LadeCodebezeichnung_4("EINHEITENART", xYY.TOPeinheitenart, "A") & xYY.TOPeinheitennr
                                            End If
                                        End If
                                    Else
                                        If Len(xzr4.TopTG) > 0 Then
                                            If Not xTopTGnichtPar Then
                                                xzr4.TopTG = xzr4.TopTG & vbNewLine & xYY.TOPparifizierung
                                            Else
                                                xzr4.TopTG = xzr4.TopTG & vbNewLine & xYY.TOPeinheitennr
                                            End If
                                        Else
                                            If Not xTopTGnichtPar Then
                                                xzr4.TopTG = xYY.TOPparifizierung
                                            Else
                                                xzr4.TopTG = xYY.TOPeinheitennr
                                            End If

                                        End If
                                    End If
                                    ' Unit type "EP" collects parity values in TopsTG2; any other
                                    ' secondary type is listed by unit number in TopsRest.
                                    If xYY.TOPeinheitenart = "EP" Then
                                        If Len(xzr4.TopsTG2) > 0 Then
                                            xzr4.TopsTG2 = xzr4.TopsTG2 & vbNewLine & xYY.TOPparifizierung
                                        Else
                                            xzr4.TopsTG2 = xYY.TOPparifizierung
                                        End If
                                    Else

                                        If Len(xzr4.TopsRest) > 0 Then
                                            xzr4.TopsRest = xzr4.TopsRest & vbNewLine & xTS.TSTeinheitennr
                                        Else
                                            xzr4.TopsRest = xYY.TOPeinheitennr
                                        End If
                                    End If
                                End If
                            Else
                                ' In "IT" projects every unit, main or secondary, goes into Tops
                                ' and TopsPar.
                                If Len(xzr4.Tops) > 0 Then
                                    xzr4.Tops = xzr4.Tops & vbNewLine & xTS.TSTeinheitennr
                                    xzr4.TopsPar = xzr4.TopsPar & vbNewLine & xYY.TOPparifizierung
                                Else
                                    xzr4.Tops = xTS.TSTeinheitennr
                                    xzr4.TopsPar = xYY.TOPparifizierung
                                End If
                            End If

                            ' The object address is set once per group, from the first unit's
                            ' building lot, or from the project address if that lot is not found.
                            If xzr4.KVKobjadresse = "" Then
                                Dim xBaulos As New BAULOS
                                xBaulos = xBaulos.Read_BAULOS(xYY.TOPprojektnr, xYY.TOPbaulos)
                                If Not IsNothing(xBaulos) Then
                                    xzr4.KVKobjadresse = xBaulos.BLanschrift
                                Else
                                    xzr4.KVKobjadresse = rPJ.PJstrasse & vbNewLine & Trim(Trim(rPJ.PJplz) & " " & rPJ.PJort)
                                End If
                            End If
                        Catch ex As Exception
                            'nix tun
                        End Try
                    Next
                    ' A group whose units were all skipped still gets a row, with the "zzzzz"
                    ' placeholder.
                    If xzr4.Tops = "" Then xzr4.Tops = "zzzzz"

                    ' Both parties' addresses are prepared even when the partner address number is
                    ' 0. The partner's name is tested below before its person data is added, but
                    ' Kaeufer always joins both names.
                    xPA = New Adresse_aufbereitet(xTSx.TSTadnr, "P", False, True)
                    xTopstat = New Adresse_aufbereitet(xTopstatus2.TSTadnr, "P", False, True)
                    xzr4.PJprojektnr = CLng(txtSelProjektnr.Value)
                    ' Contract number 0 marks the row as not coming from a contract, and the tax
                    ' rate is set to 0.
                    xzr4.KVKvertragsnr = 0
                    xzr4.Kaeufer = xPA.aaNameoA & vbNewLine & xTopstat.aaNameoA
                    xzr4.Bindung = A_BO.LadeCodebezeichnung("BINDUNG", xTSx.TSTbindung, "A")
                    xzr4.Steuerprozent = 0.0
                    xzr4.ADuid = IIf(rPJ.PJland = "IT", xPA.aaSVNR & vbNewLine & xTopstat.aaSVNR, xPA.aaUID)
                    ' Sorted by the first party's name and first name, unlike contract rows, which
                    ' sort by _ADsube.
                    xzr4.Sort = xPA.aaName & " " & xPA.aaVNameoT
                    xzr4.Adressherkunft = A_BO.LadeCodebezeichnung("ADRESSHERKUNFT", xPA._AD.ADquelle, "A")
                    xzr4.Anschrift = xPA.aaStrasse & vbNewLine & Trim(xPA.aaPlz & " " & xPA.aaOrtsolo)
                    ' Status '3' rows, loaded only under AlleSelect, are labelled "reserviert" at
                    ' the top of the remarks.
                    If xTSx.TSTvkstatus = "3" Then xzr4.KVKbemerkungen = "reserviert" & If(xzr4.KVKbemerkungen = "", "", vbNewLine & xzr4.KVKbemerkungen)
                    ' A foreign first party gets the country prefix as for contract buyers; the
                    ' partner's address is not shown.
                    If xPA.aaLand <> rPJ.PJland Then
                        xzr4.Anschrift = xPA.aaStrasse & vbNewLine & xPA.aaLand & " " & xPA.aaPlz & " " & xPA.aaOrtsolo
                    End If
                    '#######################################################################################
                    If xPA.aaTelefonFirma <> "" Then
                        ' Two-line phone column: first party, then partner, each with its private
                        ' number and, when present, " / " and the company number.
                        xzr4.ADtelp = xPA.aaTelefon & " / " & xPA.aaTelefonFirma & vbNewLine
                    Else
                        xzr4.ADtelp = xPA.aaTelefon & vbNewLine
                    End If
                    If xTopstat.aaTelefonFirma <> "" Then
                        xzr4.ADtelp = xzr4.ADtelp & xTopstat.aaTelefon & " / " & xTopstat.aaTelefonFirma & vbNewLine
                    Else
                        xzr4.ADtelp = xzr4.ADtelp & xTopstat.aaTelefon & vbNewLine
                    End If
                    xzr4.ADtelf = xPA.aaTelefonFirma & vbNewLine & xTopstat.aaTelefonFirma
                    xzr4.ADemail = xPA.aaEmail & vbNewLine & xTopstat.aaEmail
                    ' Zle is reused as the counter for ADtelmail, with the same three-number limit
                    ' as the contract pass. Values alternate between first party and partner for
                    ' mobile 1, mobile 2, aaTelp and aaTelf, and both e-mails are appended without
                    ' the limit.
                    Zle = 1
                    xzr4.ADtelmail = xPA.aaMobil1
                    If xzr4.ADtelmail = "" Then xzr4.ADtelmail = xTopstat.aaMobil1 Else If xTopstat.aaMobil1 <> "" Then xzr4.ADtelmail = xzr4.ADtelmail & vbNewLine & xTopstat.aaMobil1 : Zle = 2
                    If xzr4.ADtelmail = "" Then xzr4.ADtelmail = xPA.aaMobil2 Else If xPA.aaMobil2 <> "" And Zle < 3 Then xzr4.ADtelmail = xzr4.ADtelmail & vbNewLine & xPA.aaMobil2 : Zle = Zle + 1
                    If xzr4.ADtelmail = "" Then xzr4.ADtelmail = xTopstat.aaMobil2 Else If xTopstat.aaMobil2 <> "" And Zle < 3 Then xzr4.ADtelmail = xzr4.ADtelmail & vbNewLine & xTopstat.aaMobil2 : Zle = Zle + 1
                    If xzr4.ADtelmail = "" Then xzr4.ADtelmail = xPA.aaTelp Else If xPA.aaTelp <> "" And Zle < 3 Then xzr4.ADtelmail = xzr4.ADtelmail & vbNewLine & xPA.aaTelp : Zle = Zle + 1
                    If xzr4.ADtelmail = "" Then xzr4.ADtelmail = xTopstat.aaTelp Else If xTopstat.aaTelp <> "" And Zle < 3 Then xzr4.ADtelmail = xzr4.ADtelmail & vbNewLine & xTopstat.aaTelp : Zle = Zle + 1
                    If xzr4.ADtelmail = "" Then xzr4.ADtelmail = xPA.aaTelf Else If xPA.aaTelf <> "" And Zle < 3 Then xzr4.ADtelmail = xzr4.ADtelmail & vbNewLine & xPA.aaTelf : Zle = Zle + 1
                    If xzr4.ADtelmail = "" Then xzr4.ADtelmail = xTopstat.aaTelf Else If xTopstat.aaTelf <> "" And Zle < 3 Then xzr4.ADtelmail = xzr4.ADtelmail & vbNewLine & xTopstat.aaTelf : Zle = Zle + 1
                    If xzr4.ADtelmail = "" Then xzr4.ADtelmail = xPA.aaEmail Else If xPA.aaEmail <> "" Then xzr4.ADtelmail = xzr4.ADtelmail & vbNewLine & xPA.aaEmail
                    If xzr4.ADtelmail = "" Then xzr4.ADtelmail = xTopstat.aaEmail Else If xTopstat.aaEmail <> "" Then xzr4.ADtelmail = xzr4.ADtelmail & vbNewLine & xTopstat.aaEmail
                    '#######################################################################################
                    xzr4.Telefon = xPA.aaTelefon1
                    xzr4.Email = xPA.aaEmail
                    xzr4.Strasse = xPA.aaStrasse
                    xzr4.Plz = xPA.aaPlz
                    xzr4.Ort = xPA.aaOrt
                    xzr4.Anrede = xPA.ADanredeText
                    xzr4.Titel = xPA.ADtitelText
                    xzr4.Vorname = xPA.aaVNameoT
                    xzr4.Nachname = xPA.aaNName
                    ' A non-empty partner name adds the partner as a second line in the person
                    ' columns and supplies the address source if the first party had none.
                    If xTopstat.aaName <> "" Then
                        xzr4.Telefon = xzr4.Telefon & vbNewLine & xTopstat.aaTelefon1
                        xzr4.Email = xzr4.Email & vbNewLine & xTopstat.aaEmail
                        xzr4.Anrede = xzr4.Anrede & vbNewLine & xTopstat.ADanredeText
                        xzr4.Titel = xzr4.Titel & vbNewLine & xTopstat.ADtitelText
                        xzr4.Vorname = xzr4.Vorname & vbNewLine & xTopstat.aaVNameoT
                        xzr4.Nachname = xzr4.Nachname & vbNewLine & xTopstat.aaNName
                        If xzr4.Adressherkunft = "" Then xzr4.Adressherkunft = A_BO.LadeCodebezeichnung("ADRESSHERKUNFT", xTopstat._AD.ADquelle, "A")
                    End If
                    ' Each group row is inserted unconditionally; no year filter is needed because
                    ' this pass only runs when DatSelect is empty.
                    xzr4.Insert_ZREPORT4(xzr4)
                Next
            End If
            '-------------------------------------
            If FreieSelect Then
                ' In the free-unit pass, every unit of the selected project whose TOPehstatus is
                ' not '4' becomes its own row. The row holds unit, building lot, floor, price and
                ' area data but no buyer.
                Dim TopsColl As New TOPSListe
                Dim zr21 As ZREPORT4
                Dim xTX As TOPS
                TopsColl.Load_TOPS_Liste("", "WHERE TOPprojektnr = " & txtSelProjektnr.Value & " AND TOPehstatus <> '4' ORDER BY TOPeinheitennr", False)
                For xZ = 1 To TopsColl.Count_TOPS
                    zr21 = New ZREPORT4
                    xTX = TopsColl.Get_TOPS(xZ)
                    zr21.PJprojektnr = CLng(txtSelProjektnr.Value)
                    zr21.Tops = xTX.TOPeinheitennr
                    zr21.TopsPar = xTX.TOPparifizierung
                    zr21.KVKvertragsnr = 0
                    zr21.KVKobjadresse = xTX._BLanschrift
                    ' The object address falls back to the project address held in rPJ.
                    If zr21.KVKobjadresse = "" Then zr21.KVKobjadresse = rPJ.PJstrasse & vbNewLine & Trim(Trim(rPJ.PJplz) & " " & rPJ.PJort)
                    zr21.TopGeschoss = A_BO.LadeCodebezeichnung("GESCHOSS", xTX.TOPgeschoss, "A")
                    zr21.Baulos = xTX.TOPbaulos
                    zr21.KVKbruttoPlan = xTX.TOPvkpreisbrutto
                    zr21.KVKbruttoIst = xTX.TOPvkISTbrutto
                    zr21.KVKnfl = xTX.TOPnutzflaeche
                    ' xHaupt keeps only units whose type code maps to "1". With xTGmitPreis it
                    ' also admits units whose LadeCodebezeichnung_5 value is "P" and whose actual
                    ' gross price is not 0.
                    If xHaupt Then
                        If Not xTGmitPreis Then
                            If A_BO.LadeCodebezeichnung_3("EINHEITENART", xTX.TOPeinheitenart, "A") = "1" Then zr21.Insert_ZREPORT4(zr21)
                        Else
                            If A_BO.LadeCodebezeichnung_3("EINHEITENART", xTX.TOPeinheitenart, "A") = "1" Or (A_BO.LadeCodebezeichnung_5("EINHEITENART", xTX.TOPeinheitenart) = "P" And xTX.TOPvkISTbrutto <> 0) Then zr21.Insert_ZREPORT4(zr21)
                        End If
                    Else
                        zr21.Insert_ZREPORT4(zr21)
                    End If
                Next
            End If
            '-------------------------------------
            xWhere = ""
            '-------------------------------------
        Catch ex As Exception
            ' Any exception ends all remaining processing, and rows already inserted stay in
            ' ZREPORT4. The message names the project and _ADsube of the last contract fetched,
            ' even when the failure happened in the reserved or free-unit pass.
            MsgBox("Fehler bei Aufbereitung Käuferliste: " & xKaufvertrag.KVKprojektnr.ToString & " | " & xKaufvertrag._ADsube & vbNewLine & vbNewLine & ex.ToString)
        End Try

    End Sub

End Class
