Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Ein Kaufvertrag als Texte und Beträge für Briefe, Rechnungen und Listen: Käufer 1/2 (ka…1/2,
''' aus Adresse_aufbereitet aa/ab), Kontaktadresse (KVKadnr3), Einheiten (kaTops, Listen je
''' Einheitenart), Bankgarantie (ba…), Projekt und Konto für Zahlungen (ra…). nKonto wählt das
''' Konto: "TH" Treuhandkonto (des Vertrags, sonst des Projekts), "MV" Mietkonto, sonst das
''' Projektkonto. Abrechnungsstand und ExtrasIT rechnen auf Abruf weitere Beträge.
''' </summary>
Public Class Kaufvertrag_aufbereitet
    ''' <summary>
    ''' Käufer replaces both with addresses for KVKadnr and KVKadnr2. The instances built here with
    ''' 0 remain when the constructor exits early.
    ''' </summary>
    Public Property aa As New Adresse_aufbereitet(0, "P", False, True)
    Public Property ab As New Adresse_aufbereitet(0, "P", False, True)
    Public Property kaAD1 As New ADRESSE
    Public Property kaAD2 As New ADRESSE
    Public Property kaVertragsnr As Long
    Public Property kaProjektnr As Long
    Public Property kaBaulos As String = ""
    Public Property kaBaulosAnschrift As String = ""
    Public Property kaSteuertyp As String = ""
    Public Property kaSprache As String = ""
    Public Property kaUnterschrift As Date
    Public Property kaUnterzeichnet As Boolean
    Public Property kaWBF As String = ""
    Public Property kaStatusIR As Long
    Public Property kaInvestor As Long
    Public Property kaRabatt As Decimal
    Public Property kaVertragsgebühr As Decimal
    Public Property kaBemerkungen As String = ""
    Public Property kaBezeichnung As String = ""
    Public Property kaRecht As String = ""
    Public Property kaVertrag As String = ""
    Public Property kaZahlung As String = ""
    Public Property kaQuelle As String = ""
    Public Property kaBank As String = ""
    Public Property kaKonto As String = ""
    Public Property kaKunde As String = ""
    ' Käufer
    Public Property kaAnrede1 As String = ""
    Public Property kaAnrede2 As String = ""
    Public Property kaTitel1 As String = ""
    Public Property kaTitel2 As String = ""
    Public Property kaTitel1vor As String = ""
    Public Property kaTitel2vor As String = ""
    Public Property kaTitel1nach As String = ""
    Public Property kaTitel2nach As String = ""
    Public Property kaVname1 As String = ""
    Public Property kaVname2 As String = ""
    Public Property kaFname1 As String = ""
    Public Property kaFname2 As String = ""
    Public Property kaMname1 As String = ""
    Public Property kaMname2 As String = ""
    Public Property kaGebdat1 As String = ""
    Public Property kaGebdat2 As String = ""
    Public Property kaGebort1 As String = ""
    Public Property kaGebort2 As String = ""
    Public Property kaBeruf1 As String = ""
    Public Property kaBeruf2 As String = ""
    Public Property kaFamstand1 As String = ""
    Public Property kafamstand2 As String = ""
    Public Property kaStaatsb1 As String = ""
    Public Property kaStaatsb2 As String = ""
    Public Property kaSvnr1 As String = ""
    Public Property kaSvnr2 As String = ""
    Public Property kaTel1 As String = ""
    Public Property kaTel2 As String = ""
    Public Property kaTel1Firma As String = ""
    Public Property kaTel2Firma As String = ""
    Public Property kaTelefon1 As String = ""
    Public Property kaTelefon2 As String = ""
    Public Property kaTelefonFirma1 As String = ""
    Public Property kaTelefonFirma2 As String = ""
    Public Property kaMobil1 As String = ""
    Public Property kaMobil2 As String = ""
    Public Property kaMobil1Firma As String = ""
    Public Property kaMobil2Firma As String = ""
    Public Property kaFax1 As String = ""
    Public Property kaFax2 As String = ""
    Public Property kaEmail1 As String = ""
    Public Property kaEmail2 As String = ""
    Public Property kaStrasse As String = ""
    Public Property kaStrasse2 As String = ""
    Public Property kaPLZ As String = ""
    Public Property kaPLZ2 As String = ""
    Public Property kaOrt As String = ""
    Public Property kaOrt2 As String = ""
    Public Property kaOrtSolo As String = ""
    Public Property kaOrt2Solo As String = ""
    Public Property kaLand As String = ""
    Public Property kaLand2 As String = ""
    Public Property kaLandBez1 As String = ""
    Public Property kaLandBez2 As String = ""
    Public Property kaName1Komplett As String = ""
    Public Property kaName2Komplett As String = ""
    Public Property kaKäufer1 As String = ""
    Public Property kaKäufer2 As String = ""
    Public Property kaKäufer1kurz As String = ""
    Public Property kaKäufer2kurz As String = ""
    Public Property kaKäufer1oT As String = ""
    Public Property kaKäufer2oT As String = ""
    Public Property kaKäuferkurz As String = ""
    Public Property kaKäuferAnschrift As String = ""
    Public Property kaKäuferKomplett As String = ""
    Public Property kaAnschrift1 As String = ""
    Public Property kaAnschrift2 As String = ""
    Public Property kaAnschrift1einz As String = ""
    Public Property kaAnschrift2einz As String = ""
    Public Property kaAnschrift1neu As String = ""
    Public Property kaKontaktName As String = ""
    Public Property kaKontaktStrasseOrt As String = ""
    Public Property kaKontaktTelEmail As String = ""
    Public Property kaKontaktAnschrift As String = ""
    Public Property kaKontaktBriefanrede As String = ""
    ' Einheiten
    Public Property kaTops As New List(Of KVERTRAG_TOP)
    ' Wohnungen/Geschäfte und Stellplätze, nach Einheitennummer (GetByIndex)
    Public Property kaTopsW As New SortedList
    ''' <summary>
    ''' kaTopsW and kaTopsTG are keyed by the unit-number string, so GetByIndex(0) is the lowest key
    ''' in string order. For example, "10" comes before "9".
    ''' </summary>
    Public Property kaTopsTG As New SortedList
    ''' <summary>
    ''' The *first fields come from GetByIndex(0) of kaTopsW or kaTopsTG and stay "" when that list
    ''' is empty.
    ''' </summary>
    Public Property kaTopsWfirst As String = ""
    Public Property kaTopsWfirstArt As String = ""
    Public Property kaTopsTGfirst As String = ""
    Public Property kaTopsTGfirstArt As String = ""
    ''' <summary>
    ''' Einheiten fills these lists. The P variants use the Parifizierung where one is set,
    ''' otherwise the unit number. The AP variants put the unit-type text in front, one unit per
    ''' line.
    ''' </summary>
    Public Property kaTopsListe As String = ""
    Public Property kaTopsListeP As String = ""
    Public Property kaTopsListeAP As String = ""
    Public Property kaTopsWListe As String = ""
    Public Property kaTGListe As String = ""
    Public Property kaTGListeP As String = ""
    Public Property kaTGListeAP As String = ""
    Public Property kaTG2Liste As String = ""
    Public Property kaDGListe As String = ""
    Public Property kaEMListe As String = ""
    Public Property kaFDListe As String = ""
    Public Property kaFLListe As String = ""
    Public Property ka2RListe As String = ""
    Public Property kaRestListe As String = ""
    Public Property kaTopEinheitenart As String = ""
    Public Property kaTopEinheitennr As String = ""
    Public Property kaTopGeschoss As String = ""
    ''' <summary>
    ''' This is the sum of _TOPnutzflaeche over all contract units.
    ''' </summary>
    Public Property kaTopFläche As Decimal
    Public Property kaTopbrutto As Decimal
    Public Property kaTopnetto As Decimal
    Public Property kaTopmwst As Decimal
    ''' <summary>
    ''' IST and SOLL add up the TOPS sale prices, whereas kaTopbrutto adds up the contract prices of
    ''' the same units.
    ''' </summary>
    Public Property kaTopbruttoIST As Decimal
    Public Property kaTopbruttoSOLL As Decimal
    ''' <summary>
    ''' These are copied from the contract header, not summed from the units.
    ''' </summary>
    Public Property kvkBrutto As Decimal
    Public Property kvkNetto As Decimal
    Public Property kvkMwst As Decimal
    ' Bankgarantie
    Public Property baBank As String = ""
    Public Property baBankAnrede As String = ""
    Public Property baBankAnschrift As String = ""
    Public Property baBankBetrag As Decimal
    Public Property baBankEinmal As Decimal
    Public Property baBankgarantie As String = ""
    ''' <summary>
    ''' This is taken from the contract even when no guarantee record exists.
    ''' </summary>
    Public Property baBankgarantie10 As String = ""
    Public Property baBankGarantieart As String = ""
    Public Property baBankgarantieEnde As Date
    Public Property baBankgarantieStart As Date
    Public Property baBankgarantieNr As String = ""
    Public Property baBankNamenKäufer As String = ""
    Public Property baBankNamenKäuferoA As String = ""
    ' Projekt und Konto
    Public Property raProjektnr As Long
    Public Property raProjektkurz As String = ""
    Public Property raProjektlang As String = ""
    Public Property raProjektOrt As String = ""
    Public Property raProjektStrasse As String = ""
    Public Property raBank As String = ""
    Public Property raKonto As String = ""
    Public Property raKontoWortlaut As String = ""
    Public Property raKontobezeichnung As String = ""
    Public Property raKonto1z As String = ""
    Public Property raKonto3z As String = ""
    Public Property raKontoKomplett As String = ""
    Public Property raKontoFibu As String = ""
    Public Property raBankP As String = ""
    Public Property raKontoP As String = ""
    Public Property raTreuhänder As String = ""
    Public Property raTreuhänderAdresse As String = ""
    Public Property raTreuhänderAnrede As String = ""
    Public Property raTreuhänderAnschrift As String = ""
    Public Property raName1 As String = ""
    Public Property raName2 As String = ""
    Public Property raName1oA As String = ""
    Public Property raName2oA As String = ""
    Public Property raBanrede As String = ""
    Public Property raBanrede1 As String = ""
    Public Property raBanrede2 As String = ""
    Public Property raAdresse As String = ""
    Public Property raUid1 As String = ""
    Public Property raUid2 As String = ""
    Public Property raUid1solo As String = ""
    Public Property raUid2solo As String = ""
    Public Property raSvnr1 As String = ""
    Public Property raSvnr2 As String = ""
    ' Abrechnungsstand
    Public Property asBrutto As Decimal
    Public Property asNetto As Decimal
    Public Property asProzent As Decimal
    Public Property bvBrutto As Decimal
    Public Property bvNetto As Decimal
    Public Property bvProzent As Decimal
    Public Property LetztZahltermin As String = ""
    ' Extras und offene Beträge (Italien)
    Public Property ExtrasBrutto As Decimal
    Public Property ExtrasNetto As Decimal
    Public Property ExtrasMwst As Decimal
    Public Property ExtrasMwstproz As Decimal
    Public Property OWBrutto As Decimal
    Public Property OWNetto As Decimal
    Public Property OWMwst As Decimal
    Public Property OWMwstproz As Decimal
    Public Property OGBrutto As Decimal
    Public Property OGNetto As Decimal
    Public Property OGMwst As Decimal
    Public Property OGMwstproz As Decimal
    Public Property OEBrutto As Decimal
    Public Property OENetto As Decimal
    Public Property OEMwst As Decimal
    Public Property OEMwstproz As Decimal

    ''' <summary>
    ''' The constructor reads the contract. Each private fill method reads from it and is called
    ''' only after the Nothing check.
    ''' </summary>
    Private mKV As KVERTRAG

    ''' <summary>
    ''' The constructor reads the contract once and then fills the object step by step, passing
    ''' nKonto only to Projekt. If the contract is missing, every property keeps its default. An
    ''' exception shows a message box and ends construction, leaving whatever was filled before it
    ''' in place, so callers receive a partly filled object instead of an exception.
    ''' </summary>
    Public Sub New(ByVal nVertragsnr As Long, ByVal nKonto As String)
        Try
            mKV = New KVERTRAG().Read_KVERTRAG(nVertragsnr)
            If mKV Is Nothing Then Exit Sub
            Vertrag()
            Käufer()
            Einheiten()
            Bankgarantie()
            Projekt(nKonto)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler in Kaufvertrag_aufbereitet", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Vertrag()
        With mKV
            kaVertragsnr = .KVKvertragsnr : kaProjektnr = .KVKprojektnr : kaBaulos = .KVKbaulos : kaSteuertyp = .KVKsteuertyp
            kaUnterschrift = .KVKunterschrift : kaUnterzeichnet = .KVKunterzeichnet : kaWBF = .KVKwbf : kaStatusIR = .KVKstatusIR
            kaInvestor = If(.KVKsteuertyp = "2", 1, 0) : kaRabatt = .KVKrabatt : kaVertragsgebühr = .KVKpauschRG
            kaBemerkungen = .KVKbemerkungen : kaBezeichnung = .KVKbezeichnung : kaRecht = .KVKglrecht : kaVertrag = .KVKglvertrag
            kvkBrutto = .KVKbrutto : kvkNetto = .KVKnetto : kvkMwst = .KVKmwst
            Dim zp As ZAHLPLAN = New ZAHLPLAN().Read_ZAHLPLAN(.KVKzpname)
            ' The payment plan's Bemerkung is preferred and its Bezeichnung is used as a fallback.
            ' kaZahlung stays "" when the plan is not found.
            If zp IsNot Nothing Then kaZahlung = If(zp.ZPKbemerkung <> "", zp.ZPKbemerkung, zp.ZPKbezeichnung)
            Dim bl As BAULOS = New BAULOS().Read_BAULOS(.KVKprojektnr, .KVKbaulos)
            ' The building-lot address falls back to the contract's KVKobjadresse when the lot is
            ' missing or its address is empty.
            If bl IsNot Nothing Then kaBaulosAnschrift = bl.BLanschrift
            If kaBaulosAnschrift = "" Then kaBaulosAnschrift = .KVKobjadresse
        End With
    End Sub

    Private Sub Käufer()
        ' Both buyers are built even when KVKadnr2 is 0; the zwei flag below decides whether the
        ' second buyer appears in the combined texts.
        aa = New Adresse_aufbereitet(mKV.KVKadnr, "P", False, True)
        ab = New Adresse_aufbereitet(mKV.KVKadnr2, "P", False, True)
        kaAD1 = aa._AD : kaAD2 = ab._AD
        kaSprache = kaAD1.ADsprache
        kaQuelle = A_BO.LadeCodebezeichnung("ADRESSHERKUNFT", kaAD1.ADquelle, "A")
        ' The customer number prefers the debtor FiBu account from aa and falls back to the
        ' address's ADkonto.
        kaBank = aa.aaBank : kaKonto = aa.aaKonto : kaKunde = If(aa.aaKontoFibuDeb <> "", aa.aaKontoFibuDeb, kaAD1.ADkonto)
        ' Properties passed ByRef are written back after the call, which is how Person fills this
        ' object. All parameters are strings in a fixed order, so swapping two arguments silently
        ' mixes up fields.
        Person(aa, kaAnrede1, kaTitel1, kaTitel1vor, kaTitel1nach, kaVname1, kaFname1, kaMname1, kaGebdat1, kaGebort1, kaBeruf1, kaFamstand1, kaStaatsb1, kaSvnr1,
               kaTel1, kaTel1Firma, kaTelefon1, kaTelefonFirma1, kaMobil1, kaMobil1Firma, kaFax1, kaEmail1, kaStrasse, kaPLZ, kaOrt, kaOrtSolo, kaLand, kaLandBez1,
               kaName1Komplett, kaKäufer1, kaKäufer1kurz, kaKäufer1oT, kaAnschrift1, kaAnschrift1einz)
        Person(ab, kaAnrede2, kaTitel2, kaTitel2vor, kaTitel2nach, kaVname2, kaFname2, kaMname2, kaGebdat2, kaGebort2, kaBeruf2, kafamstand2, kaStaatsb2, kaSvnr2,
               kaTel2, kaTel2Firma, kaTelefon2, kaTelefonFirma2, kaMobil2, kaMobil2Firma, kaFax2, kaEmail2, kaStrasse2, kaPLZ2, kaOrt2, kaOrt2Solo, kaLand2, kaLandBez2,
               kaName2Komplett, kaKäufer2, kaKäufer2kurz, kaKäufer2oT, kaAnschrift2, kaAnschrift2einz)
        ' This must follow the Person calls, because kaKäufer2 is filled there. A second buyer
        ' counts only with a nonzero KVKadnr2 and a non-empty name.
        Dim zwei As Boolean = mKV.KVKadnr2 <> 0 AndAlso kaKäufer2 <> ""
        kaKäuferkurz = If(zwei, kaKäufer1kurz & " + " & kaKäufer2kurz, kaKäufer1kurz)
        ' Two buyers at different street/place lines get two full address blocks separated by a
        ' blank line. At the same place, the result is three lines: name 1, name 2 and the shared
        ' street/place.
        If zwei AndAlso aa.aaStrasseOrt <> ab.aaStrasseOrt Then
            kaKäuferAnschrift = aa.aaAnschrift & vbCrLf & vbCrLf & ab.aaAnschrift
        ElseIf zwei Then
            kaKäuferAnschrift = Zeilen(aa.aaNameKomplett, ab.aaNameKomplett, aa.aaStrasseOrt)
        Else
            kaKäuferAnschrift = aa.aaAnschrift
        End If
        ' This joins the two single addresses line by line; with one buyer it is the first one
        ' only.
        kaKäuferKomplett = If(zwei, kaAnschrift1einz & vbCrLf & kaAnschrift2einz, kaAnschrift1einz)
        kaAnschrift1neu = kaKäuferAnschrift
        raName1 = aa.aaNameKomplett : raName2 = ab.aaNameKomplett : raName1oA = aa.aaNameoA : raName2oA = ab.aaNameoA
        raBanrede1 = aa.aaAnrede : raBanrede2 = ab.aaAnrede
        raBanrede = If(zwei, aa.aaAnrede & vbCrLf & ab.aaAnrede, aa.aaAnrede)
        raAdresse = kaKäuferAnschrift
        raUid1 = If(aa.aaUID <> "", "UID: " & aa.aaUID, "") : raUid2 = If(ab.aaUID <> "", "UID: " & ab.aaUID, "")
        raUid1solo = aa.aaUIDsolo : raUid2solo = ab.aaUIDsolo
        raSvnr1 = aa.aaSVNR : raSvnr2 = ab.aaSVNR
        baBankNamenKäufer = If(zwei, aa.aaNameKomplett & " und " & ab.aaNameKomplett, aa.aaNameKomplett)
        baBankNamenKäuferoA = If(zwei, aa.aaNameoA & " und " & ab.aaNameoA, aa.aaNameoA)
        ' Kontakt- und Zustelladresse
        If mKV.KVKadnr3 <> 0 Then
            ' The contact fields stay "" when KVKadnr3 is 0.
            Dim k As New Adresse_aufbereitet(mKV.KVKadnr3, "*", False, True)
            kaKontaktName = k.aaNameKomplett : kaKontaktStrasseOrt = k.aaStrasseOrt1z
            ' Empty parts are dropped before joining. With only an email, the result is the email
            ' alone without " / ".
            kaKontaktTelEmail = String.Join(" / ", {k.aaTelefon1, k.aaEmail}.Where(Function(s) s <> ""))
            kaKontaktAnschrift = k.aaAnschrift : kaKontaktBriefanrede = k.aaAnrede
        End If
    End Sub

    ''' <summary>
    ''' Person copies one buyer's Adresse_aufbereitet into the caller's variables through ByRef
    ''' parameters. It is Shared because it touches no instance state, which lets Käufer send each
    ''' buyer to its own set of properties.
    ''' </summary>
    Private Shared Sub Person(ByVal a As Adresse_aufbereitet, ByRef anrede As String, ByRef titel As String, ByRef titelVor As String, ByRef titelNach As String,
                              ByRef vname As String, ByRef fname As String, ByRef mname As String, ByRef gebdat As String, ByRef gebort As String, ByRef beruf As String,
                              ByRef famstand As String, ByRef staatsb As String, ByRef svnr As String, ByRef tel As String, ByRef telFirma As String,
                              ByRef telefon As String, ByRef telefonFirma As String, ByRef mobil As String, ByRef mobilFirma As String, ByRef fax As String,
                              ByRef email As String, ByRef strasse As String, ByRef plz As String, ByRef ort As String, ByRef ortSolo As String, ByRef land As String,
                              ByRef landBez As String, ByRef nameKomplett As String, ByRef käufer As String, ByRef kurz As String, ByRef ohneTitel As String,
                              ByRef anschrift As String, ByRef anschriftEinz As String)
        Dim d As ADRESSE = a._AD
        anrede = a.ADanredeText : titel = a.ADtitelText : titelVor = a.ADtitelText : titelNach = d.ADtitelB
        vname = d.ADvnf2 : fname = d.ADznf1 : mname = d.ADledname
        ' A birth date is formatted with gDatfmt only when it lies after NULL_DATE; otherwise the
        ' result is "".
        gebdat = If(d.ADgebdatum > NULL_DATE, d.ADgebdatum.ToString(gDatfmt), "")
        gebort = d.ADgebort : beruf = d.ADberuf : famstand = A_BO.LadeCodebezeichnung("FAMILIENSTAND", d.ADfamstand, "A")
        ' When the family-status code has no text, the raw code is used instead.
        If famstand = "" Then famstand = d.ADfamstand
        staatsb = a.aaStaatsb : svnr = a.aaSVNR
        tel = a.aaTelp : telFirma = a.aaTelf : telefon = a.aaTelefon1 : telefonFirma = a.aaTelefonFirma
        mobil = a.aaMobil1 : mobilFirma = a.aaMobil2 : fax = a.aaFax : email = a.aaEmail
        strasse = a.aaStrasse : plz = a.aaPlz : ort = a.aaOrt : ortSolo = a.aaOrtsolo : land = a.aaLand
        landBez = A_BO.LadeCodebezeichnung("LAND", a.aaLand, "A")
        nameKomplett = a.aaNameKomplett : käufer = a.aaNameKomplett : kurz = a.aaSube
        ' Trim removes the space when one part is empty. For example, first name "" and surname
        ' "X" give "X".
        ohneTitel = Trim(a.aaVNameoT & " " & a.aaNName)
        anschrift = a.aaAnschrift
        anschriftEinz = a.aaAnschriftWV
    End Sub

    Private Sub Einheiten()
        ' Units are sorted by CTPtxt3 descending, then by unit number. The contract number is
        ' concatenated into the WHERE text because Liste takes no parameters.
        kaTops = New KVERTRAG_TOPListe().Liste("", "WHERE KVTvertragsnr = " & mKV.KVKvertragsnr & " ORDER BY `Abfrage CODE_POS EINHEITENART`.CTPtxt3 DESC, KVTeinheitennr")
        Dim alle As New List(Of String), allePar As New List(Of String), alleAP As New List(Of String)
        Dim w As New List(Of String), tg As New List(Of String), tgPar As New List(Of String), tgAP As New List(Of String), rest As New List(Of String)
        Dim sonder As New Dictionary(Of String, List(Of String)) From {{"TG2", New List(Of String)}, {"DG", New List(Of String)}, {"EM", New List(Of String)},
                                                                         {"FD", New List(Of String)}, {"FL", New List(Of String)}, {"2R", New List(Of String)}}
        For Each t As KVERTRAG_TOP In kaTops
            Dim art As String = A_BO.LadeCodebezeichnung("EINHEITENART", t._TOPeinheitenart, "A")
            ' For example, type text "Wohnung", no Parifizierung and unit "1" give "Wohnung 1". An
            ' empty type text leaves just the number.
            Dim ap As String = Trim(art & " " & If(t._TOPparifizierung <> "", t._TOPparifizierung, t.KVTeinheitennr))
            ' The three lists grow in parallel, one entry per unit in query order.
            alle.Add(t.KVTeinheitennr) : allePar.Add(If(t._TOPparifizierung <> "", t._TOPparifizierung, t.KVTeinheitennr)) : alleAP.Add(ap)
            kaTopbrutto += t.KVTbrutto : kaTopnetto += t.KVTnetto : kaTopmwst += t.KVTmwst
            kaTopbruttoIST += t._TOPvkISTbrutto : kaTopbruttoSOLL += t._TOPvkPreisbrutto : kaTopFläche += t._TOPnutzflaeche
            ' The special lists are keyed on the raw type code _TOPeinheitenart, independently of
            ' the W/G/P/S grouping below, so a unit can appear both in a special list and in a
            ' group.
            If sonder.ContainsKey(t._TOPeinheitenart) Then sonder(t._TOPeinheitenart).Add(t.KVTeinheitennr)
            Select Case t._TOPeinheitenart5
                Case "W", "G"
                    ' Assigning through the indexer replaces an entry with the same unit number
                    ' instead of throwing, while w still lists that number twice.
                    kaTopsW(t.KVTeinheitennr) = t : w.Add(t.KVTeinheitennr)
                Case "P", "S"
                    ' allePar.Last is the value just added for this same unit a few statements
                    ' above.
                    kaTopsTG(t.KVTeinheitennr) = t : tg.Add(t.KVTeinheitennr) : tgPar.Add(allePar.Last) : tgAP.Add(ap)
                Case Else
                    rest.Add(t.KVTeinheitennr)
            End Select
        Next
        ' Some lists are joined with ", " and others with line breaks; an empty list yields "".
        kaTopsListe = String.Join(", ", alle) : kaTopsListeP = String.Join(", ", allePar) : kaTopsListeAP = String.Join(vbCrLf, alleAP)
        kaTopsWListe = String.Join(", ", w)
        kaTGListe = String.Join(", ", tg) : kaTGListeP = String.Join(", ", tgPar) : kaTGListeAP = String.Join(vbCrLf, tgAP)
        kaTG2Liste = String.Join(vbCrLf, sonder("TG2")) : kaDGListe = String.Join(vbCrLf, sonder("DG")) : kaEMListe = String.Join(", ", sonder("EM"))
        kaFDListe = String.Join(", ", sonder("FD")) : kaFLListe = String.Join(vbCrLf, sonder("FL")) : ka2RListe = String.Join(vbCrLf, sonder("2R"))
        kaRestListe = String.Join(", ", rest)
        If kaTopsW.Count > 0 Then
            Dim t As KVERTRAG_TOP = CType(kaTopsW.GetByIndex(0), KVERTRAG_TOP)
            kaTopsWfirst = t.KVTeinheitennr
            kaTopsWfirstArt = A_BO.LadeCodebezeichnung("EINHEITENART", t._TOPeinheitenart, "A")
        End If
        If kaTopsTG.Count > 0 Then
            Dim t As KVERTRAG_TOP = CType(kaTopsTG.GetByIndex(0), KVERTRAG_TOP)
            kaTopsTGfirst = t.KVTeinheitennr
            kaTopsTGfirstArt = A_BO.LadeCodebezeichnung("EINHEITENART", t._TOPeinheitenart, "A")
        End If
        ' The reference unit is the lowest-keyed W/G unit, otherwise the first unit in query
        ' order, and Nothing for a contract without units.
        Dim erste As KVERTRAG_TOP = If(kaTopsW.Count > 0, CType(kaTopsW.GetByIndex(0), KVERTRAG_TOP), kaTops.FirstOrDefault)
        If erste IsNot Nothing Then
            kaTopEinheitenart = erste._TOPeinheitenart : kaTopEinheitennr = erste.KVTeinheitennr
            kaTopGeschoss = A_BO.LadeCodebezeichnung("GESCHOSS", erste._TOPgeschoss, "A")
        End If
    End Sub

    Private Sub Bankgarantie()
        ' This is assigned before the record check, so it is filled even when no guarantee record
        ' exists.
        baBankgarantie10 = mKV.KVKgarantie
        Dim bg As KVERTRAG_BG = New KVERTRAG_BG().Read_KVERTRAG_BG(mKV.KVKvertragsnr, 1)
        ' Without a guarantee record, all ba fields except baBankgarantie10 and the two buyer-name
        ' fields from Käufer keep their defaults.
        If bg Is Nothing Then Exit Sub
        Dim bank As New Adresse_aufbereitet(bg.KVBadnrbank, "*", False, True)
        Dim person As New Adresse_aufbereitet(bg.KVBadnrbankP, "P", False, True)
        ' With a contact person at the bank, that person's address and salutation are used. The
        ' name is always the bank's aaNameFirma.
        baBank = bank.aaNameFirma : baBankAnschrift = If(bg.KVBadnrbankP <> 0, person.aaAnschrift, bank.aaAnschrift)
        baBankAnrede = If(bg.KVBadnrbankP <> 0, person.aaAnrede, bank.aaAnrede)
        baBankBetrag = bg.KVBbetrag : baBankEinmal = bg.KVBeinmalerlag : baBankGarantieart = bg.KVBgarantieart
        baBankgarantieStart = bg.KVBdatausgestellt : baBankgarantieEnde = bg.KVBdatablauf : baBankgarantieNr = bg.KVBnummer
        ' With an empty number, Trim leaves "Bankgarantie der …". The amount's separators follow
        ' the current culture, and the expiry clause appears only for a date after NULL_DATE.
        baBankgarantie = Trim("Bankgarantie " & bg.KVBnummer) & " der " & baBank & " über EUR " & bg.KVBbetrag.ToString("#,##0.00") &
                         If(bg.KVBdatablauf > NULL_DATE, ", gültig bis " & bg.KVBdatablauf.ToString(gDatfmt), "")
    End Sub

    Private Sub Projekt(ByVal nKonto As String)
        Dim pj As PROJEKT = New PROJEKT().Read_PROJEKT(mKV.KVKprojektnr)
        ' Without a project, only the ra fields set earlier by Käufer carry values.
        If pj Is Nothing Then Exit Sub
        raProjektnr = pj.PJprojektnr : raProjektkurz = pj.PJkurzzeichen : raProjektlang = pj.PJname
        raProjektOrt = Trim(pj.PJplz & " " & pj.PJort) : raProjektStrasse = pj.PJstrasse
        raKontoFibu = mKV.KVKkonto
        ' The IBAN is preferred over the account number, and Case Else reuses this result.
        raBankP = pj.PJbank : raKontoP = If(pj.PJbankiban <> "", pj.PJbankiban, pj.PJbankkonto)
        Dim bank As String, iban As String, bic As String, wortlaut As String
        Select Case nKonto
            Case "TH"
                ' For "TH", each contract value overrides its project value field by field, so the
                ' bank can come from the contract while the IBAN comes from the project.
                bank = If(mKV.KVKthbank <> "", mKV.KVKthbank, pj.PJbankTH) : iban = If(mKV.KVKthiban <> "", mKV.KVKthiban, If(pj.PJbankibanTH <> "", pj.PJbankibanTH, pj.PJbankkontoTH))
                bic = If(mKV.KVKthbic <> "", mKV.KVKthbic, pj.PJbankbicTH) : wortlaut = If(mKV.KVKthkontobez <> "", mKV.KVKthkontobez, pj.PJbankWortlautTH)
            Case "MV"
                bank = pj.PJbankMV : iban = If(pj.PJbankibanMV <> "", pj.PJbankibanMV, pj.PJbankkontoMV) : bic = pj.PJbankbicMV : wortlaut = pj.PJbankWortlautMV
            Case Else
                bank = pj.PJbank : iban = raKontoP : bic = pj.PJbankbic : wortlaut = pj.PJbankWortlaut
        End Select
        ' raKontoWortlaut and raKontobezeichnung receive the same text.
        raBank = bank : raKonto = iban : raKontoWortlaut = wortlaut : raKontobezeichnung = wortlaut
        ' Without an IBAN, the three formatted variants stay "". For example, bank "B", IBAN "I",
        ' no BIC and Wortlaut "W" give raKonto1z "B, IBAN I", raKonto3z with two lines "B" and
        ' "IBAN I", and raKontoKomplett "W: B, IBAN I".
        If iban <> "" Then
            raKonto1z = Trim(If(bank <> "", bank & ", ", "") & "IBAN " & iban & If(bic <> "", ", BIC " & bic, ""))
            raKonto3z = Zeilen(bank, "IBAN " & iban, If(bic <> "", "BIC " & bic, ""))
            raKontoKomplett = Trim(If(wortlaut <> "", wortlaut & ": ", "") & raKonto1z)
        End If
        ' The trustee always comes from the project, whichever account nKonto selected.
        If pj.PJadtreuhaender <> 0 Then
            Dim th As New Adresse_aufbereitet(pj.PJadtreuhaender, "*", False, True)
            raTreuhänder = th.aaNameFirma : raTreuhänderAdresse = th.aaAnschrift : raTreuhänderAnrede = th.aaAnrede : raTreuhänderAnschrift = th.aaAnschriftWVadr1z
        End If
    End Sub

    ''' <summary>
    ''' Stand der Abrechnung zur Rechnung nRechnungsnr: ausgeführt (as…) = bis einschließlich dieser
    ''' Rechnung abgerechnete Positionen, bisher verrechnet (bv…) = mit früheren Rechnungen, in
    ''' Prozent der Vertragssumme; LetztZahltermin = Zahlungstermin dieser Rechnung.
    ''' </summary>
    Public Sub Abrechnungsstand(ByVal nVertragsnr As Long, ByVal nRechnungsnr As Long)
        ' asProzent and bvProzent are assigned only further down, when summe is not 0.
        asBrutto = 0 : asNetto = 0 : bvBrutto = 0 : bvNetto = 0 : LetztZahltermin = ""
        Dim summe As Decimal = 0
        For Each p As KVERTRAG_POS In Lesen(Of KVERTRAG_POS)(gCnn, "SELECT * FROM KVERTRAG_POS WHERE KVPvertragsnr = ? ORDER BY KVPposnr", "KVERTRAG_POS", nVertragsnr)
            ' This line runs before the billing filter, so summe covers every V and M position
            ' whether billed or not and forms the base for the percentages.
            If p.KVPpositionsart = "V" OrElse p.KVPpositionsart = "M" Then summe += p.KVPbrutto
            ' Unbilled positions (0) and positions on later invoices are left out of as and bv.
            ' Any position type billed up to nRechnungsnr is added, not just V and M.
            If p.KVParechnungsnr = 0 OrElse p.KVParechnungsnr > nRechnungsnr Then Continue For
            asBrutto += p.KVPbrutto : asNetto += p.KVPnetto
            ' For example, with nRechnungsnr 2: V 100000 on invoice 1 and V 50000 on invoice 2
            ' give as 150000 and bv 100000.
            If p.KVParechnungsnr < nRechnungsnr Then
                bvBrutto += p.KVPbrutto : bvNetto += p.KVPnetto
            Else
                ' If several positions carry nRechnungsnr, the last one in KVPposnr order sets the
                ' date. The code text is preferred, with the position text as a fallback.
                LetztZahltermin = A_BO.LadeCodebezeichnung("ZAHLUNGSTERMIN", p.KVPzahlung, "A")
                If LetztZahltermin = "" Then LetztZahltermin = p.KVPtext
            End If
        Next
        If summe <> 0 Then
            ' Continuing the example, an unbilled M of 10000 makes summe 160000, giving asProzent
            ' 93.75 and bvProzent 62.5.
            asProzent = Math.Round(asBrutto * 100 / summe, 2)
            bvProzent = Math.Round(bvBrutto * 100 / summe, 2)
        End If
    End Sub

    ''' <summary>
    ''' Italien: Extras (Zahlungstermin "EX" und Mehrpreise) sowie die noch nicht abgerechneten
    ''' Beträge je Art: Wohnung (AG, AZ, SW), Stellplatz (SG), Extras (EX).
    ''' </summary>
    Public Sub ExtrasIT(ByVal nVertragsnr As Long)
        ' The sums are reset so repeated calls do not accumulate.
        ExtrasBrutto = 0 : ExtrasNetto = 0 : ExtrasMwst = 0
        OWBrutto = 0 : OWNetto = 0 : OWMwst = 0 : OGBrutto = 0 : OGNetto = 0 : OGMwst = 0 : OEBrutto = 0 : OENetto = 0 : OEMwst = 0
        For Each p As KVERTRAG_POS In Lesen(Of KVERTRAG_POS)(gCnn, "SELECT * FROM KVERTRAG_POS WHERE KVPvertragsnr = ? ORDER BY KVPposnr", "KVERTRAG_POS", nVertragsnr)
            ' Extras count regardless of billing state. Each Mwstproz field takes the rate of the
            ' last matching position.
            If p.KVPzahlung = "EX" OrElse p.KVPpositionsart = "M" Then
                ExtrasBrutto += p.KVPbrutto : ExtrasNetto += p.KVPnetto : ExtrasMwst += p.KVPmwst : ExtrasMwstproz = p.KVPmwstproz
            End If
            ' Open amounts include only unbilled positions, so an unbilled "EX" position is
            ' counted in both Extras and OE.
            If p.KVParechnungsnr <> 0 Then Continue For
            Select Case p.KVPzahlung
                Case "AG", "AZ", "SW"
                    OWBrutto += p.KVPbrutto : OWNetto += p.KVPnetto : OWMwst += p.KVPmwst : OWMwstproz = p.KVPmwstproz
                Case "SG"
                    OGBrutto += p.KVPbrutto : OGNetto += p.KVPnetto : OGMwst += p.KVPmwst : OGMwstproz = p.KVPmwstproz
                Case "EX"
                    OEBrutto += p.KVPbrutto : OENetto += p.KVPnetto : OEMwst += p.KVPmwst : OEMwstproz = p.KVPmwstproz
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Null and empty texts are dropped before joining. For example, "A", "" and "C" give "A" and
    ''' "C" on two lines.
    ''' </summary>
    Private Shared Function Zeilen(ByVal ParamArray nTexte() As String) As String
        Return String.Join(vbCrLf, nTexte.Where(Function(s) Not String.IsNullOrEmpty(s)))
    End Function
End Class
