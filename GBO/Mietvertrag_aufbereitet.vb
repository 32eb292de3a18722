Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Ein Mietvertrag als Texte und Beträge für Mietverträge, Indexbriefe und Rechnungen: Mieter 1 und 2
''' (ka…1/2, ra…), Vermieter (Käufer der ersten Einheit), Bankverbindung des Projekts für Mieten
''' (v…), Einheiten (kaTops, Listen der Haupt- und der Nebeneinheiten wie Tiefgarage "TG") und die
''' Summen der Miete (ka…, indexiert kx…), Betriebskosten (…BK) und Honorar (MVKhonorar % der
''' Nettomiete).
''' </summary>
Public Class Mietvertrag_aufbereitet
    ''' <summary>
    ''' The contract number is kept as text, for insertion into document texts.
    ''' </summary>
    Public Property kaVertragsnr As String = ""
    Public Property kaProjektnr As Long
    Public Property kaDatum As Date
    Public Property MVKbeginn As Date
    Public Property MVKende As Date
    Public Property MVKdatum As Date
    Public Property MVKbemerkungen As String = ""
    Public Property MVKkaution As Decimal
    Public Property MVKkautionlfz As Date
    Public Property MVKkuendigung As Long
    Public Property MVKkuendigung1 As Date
    Public Property MVKlaufzeit As Long
    Public Property MVKmietfaelligkeit As Long
    Public Property MVKvpi As String = ""

    Public Property kaAnrede1 As String = ""
    Public Property kaAnrede2 As String = ""
    Public Property kaTitel1 As String = ""
    Public Property kaTitel2 As String = ""
    Public Property kaVname1 As String = ""
    Public Property kaVname2 As String = ""
    Public Property kaFname1 As String = ""
    Public Property kaFname2 As String = ""
    Public Property kaMname1 As String = ""
    Public Property kaMname2 As String = ""
    Public Property kaName1Komplett As String = ""
    Public Property kaName2Komplett As String = ""
    Public Property kaMieter1 As String = ""
    Public Property kaMieter2 As String = ""
    Public Property kaMieter1de As String = ""
    Public Property kaMieter2de As String = ""
    Public Property kaAnschrift1 As String = ""
    Public Property kaAnschrift2 As String = ""
    Public Property kaAnschrift1einz As String = ""
    Public Property kaAnschrift2einz As String = ""
    Public Property kaMieterAnschrift As String = ""
    Public Property kaMieterKomplett As String = ""
    Public Property kaBeruf1 As String = ""
    Public Property kaBeruf2 As String = ""
    Public Property kaFamstand1 As String = ""
    Public Property kafamstand2 As String = ""
    Public Property kaGebdat1 As String = ""
    Public Property kaGebdat2 As String = ""
    Public Property kaGebort1 As String = ""
    Public Property kaGebort2 As String = ""
    Public Property kaStaatsb1 As String = ""
    Public Property kaStaatsb2 As String = ""
    Public Property kaLandBez1 As String = ""
    Public Property kaLandBez2 As String = ""
    Public Property kaSvnr1 As String = ""
    Public Property kaSvnr2 As String = ""
    Public Property kaTel1 As String = ""
    Public Property kaTel2 As String = ""
    Public Property kaTelefon1 As String = ""
    Public Property kaTelefon2 As String = ""
    Public Property kaTel1Firma As String = ""
    Public Property kaTel2Firma As String = ""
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
    Public Property raName1 As String = ""
    Public Property raName2 As String = ""
    Public Property raName1oA As String = ""
    Public Property raName2oA As String = ""
    Public Property raUid1 As String = ""
    Public Property raUid2 As String = ""
    Public Property raBanrede As String = ""
    Public Property raBank As String = ""
    Public Property raKonto1z As String = ""
    Public Property raKonto3z As String = ""
    Public Property raKontoIBAN As String = ""
    Public Property raKontoWortlaut As String = ""
    Public Property baBankNamenMieter As String = ""
    Public Property baBankNamenMieteroA As String = ""

    Public Property kaVermieterName As String = ""
    Public Property kaVermieterAnschrift As String = ""
    Public Property kaVermieterStrasseOrt As String = ""
    Public Property kaVermieterBriefanrede As String = ""
    Public Property vBank As String = ""
    Public Property vKonto1z As String = ""
    Public Property vKonto3z As String = ""
    Public Property vKontoIBAN As String = ""
    Public Property vKontoWortlaut As String = ""

    ''' <summary>
    ''' kaTops keeps the units in load order: main units first, then by unit number.
    ''' </summary>
    Public Property kaTops As New List(Of MVERTRAG_TOP)
    Public Property kaTopsListe As String = ""
    Public Property kaTopsListeP As String = ""
    Public Property kaTopsListeAP As String = ""
    Public Property kaTGListe As String = ""
    Public Property kaTGListeP As String = ""
    Public Property kaTGListeAP As String = ""
    Public Property kaBaulosAnschrift As String = ""
    Public Property xStrasse As String = ""
    Public Property xPlz As String = ""
    Public Property xOrt As String = ""
    Public Property xTop1 As String = ""
    Public Property xTop1art As String = ""
    Public Property xTop2 As String = ""

    ''' <summary>
    ''' kaTopnetto, kaTopmwst and kaTopbrutto cover all units, main and side, while the TG sums
    ''' cover side units only. A flat at 500 and a garage at 50 give kaTopnetto 550 and kaTopnettoTG
    ''' 50.
    ''' </summary>
    Public Property kaTopnetto As Decimal
    Public Property kaTopmwst As Decimal
    Public Property kaTopbrutto As Decimal
    Public Property kaTopnettoTG As Decimal
    Public Property kaTopmwstTG As Decimal
    Public Property kaTopbruttoTG As Decimal
    Public Property kaTopnettoBK As Decimal
    Public Property kaTopmwstBK As Decimal
    Public Property kaTopbruttoBK As Decimal
    Public Property kxTopnetto As Decimal
    Public Property kxTopmwst As Decimal
    Public Property kxTopbrutto As Decimal
    Public Property kaHonorarNetto As Decimal
    Public Property kaHonorarMwStp As Decimal
    Public Property kaHonorarMwSt As Decimal
    Public Property kaHonorarBrutto As Decimal
    Public Property kxHonorarNetto As Decimal
    Public Property kxHonorarMwStp As Decimal
    Public Property kxHonorarMwSt As Decimal
    Public Property kxHonorarBrutto As Decimal
    Public Property kaStromakonto As Decimal
    Public Property kaVertragskosten As Decimal
    Public Property kaVertragsgebühr As Decimal

    ''' <summary>
    ''' Einheitenart einer Einheit: Text der Codetabelle EINHEITENART, Haupteinheit = Text 3 "1",
    ''' Text 4 das Kürzel vor der Nummer ("Top ", "AP ").
    ''' </summary>
    Private Class Einheitenart
        ''' <summary>
        ''' Einheitenart is filled by Lesen from the equally named columns of the unit-type select
        ''' in New.
        ''' </summary>
        Public Property TOPeinheitennr As String = ""
        Public Property CTPtxt1 As String = ""
        Public Property CTPtxt3 As String = ""
        Public Property CTPtxt4 As String = ""
    End Class

    ''' <summary>
    ''' New runs in a fixed order: contract, tenants, project, units, then landlord and honorarium.
    ''' The honorarium needs the unit sums and the first unit's VAT percentage, so it is computed
    ''' last.
    ''' </summary>
    Public Sub New(ByVal nVertragsnr As Long)
        Dim mv As MVERTRAG = New MVERTRAG().Read_MVERTRAG(nVertragsnr)
        ' For an unknown contract number, New returns with every property at its initial "" or 0
        ' and with an empty unit list.
        If mv Is Nothing Then Exit Sub
        kaVertragsnr = CStr(mv.MVKvertragsnr)
        kaProjektnr = mv.MVKprojektnr
        kaDatum = mv.MVKdatum
        MVKbeginn = mv.MVKbeginn : MVKende = mv.MVKende : MVKdatum = mv.MVKdatum : MVKbemerkungen = mv.MVKbemerkungen
        MVKkaution = mv.MVKkaution : MVKkautionlfz = mv.MVKkautionLfz : MVKkuendigung = mv.MVKkuendigung : MVKkuendigung1 = mv.MVKkuendigung1
        MVKlaufzeit = mv.MVKlaufzeit : MVKmietfaelligkeit = mv.MVKmietfaelligkeit : MVKvpi = mv.MVKvpi
        kaStromakonto = mv.MVKstrom
        kaVertragskosten = mv.MVKvertkost
        kaVertragsgebühr = mv.MVKvertkost

        ' Mieter
        Dim m1 As New Adresse_aufbereitet(mv.MVKadnr, "P", False, True)
        ' m2 is built from MVKadnr2 even when the contract has a single tenant; the Verbinden
        ' calls below skip whichever text is empty.
        Dim m2 As New Adresse_aufbereitet(mv.MVKadnr2, "P", False, True)
        ' Mieter receives the properties ByRef. VB passes each property through a temporary and
        ' writes it back after the call, so the same routine fills the tenant-1 set here and the
        ' tenant-2 set below.
        Mieter(m1, kaAnrede1, kaTitel1, kaVname1, kaFname1, kaMname1, kaName1Komplett, kaMieter1, kaMieter1de, kaAnschrift1, kaAnschrift1einz, kaBeruf1, kaFamstand1, kaGebdat1, kaGebort1, kaStaatsb1, kaLandBez1, kaSvnr1,
               kaTel1, kaTelefon1, kaTel1Firma, kaTelefonFirma1, kaMobil1, kaMobil1Firma, kaFax1, kaEmail1, raName1, raName1oA, raUid1)
        Mieter(m2, kaAnrede2, kaTitel2, kaVname2, kaFname2, kaMname2, kaName2Komplett, kaMieter2, kaMieter2de, kaAnschrift2, kaAnschrift2einz, kaBeruf2, kafamstand2, kaGebdat2, kaGebort2, kaStaatsb2, kaLandBez2, kaSvnr2,
               kaTel2, kaTelefon2, kaTel2Firma, kaTelefonFirma2, kaMobil2, kaMobil2Firma, kaFax2, kaEmail2, raName2, raName2oA, raUid2)
        ' Names "A" and "B" give "A und B". If only "A" is present, the result is "A", with no
        ' dangling " und ".
        baBankNamenMieter = Verbinden(" und ", m1.aaNameKomplett, m2.aaNameKomplett)
        baBankNamenMieteroA = Verbinden(" und ", m1.aaNameoA, m2.aaNameoA)
        kaMieterAnschrift = m1.aaAnschrift
        ' Two line feeds leave a blank line between the two address blocks.
        kaMieterKomplett = Verbinden(vbLf & vbLf, m1.aaAnschrift, m2.aaAnschrift)
        raBanrede = Verbinden(vbLf, m1.aaAnrede, m2.aaAnrede)
        ' The tenant bank fields come from tenant 1 only.
        raBank = m1.aaBank
        raKonto1z = m1.aaKonto1z
        raKonto3z = m1.aaKonto3z
        raKontoIBAN = m1.aaKontoIBAN
        raKontoWortlaut = m1.aaKonto1z

        ' Projekt: Anschrift und Bankverbindung für Mieten
        Dim pj As PROJEKT = New PROJEKT().Read_PROJEKT(mv.MVKprojektnr)
        ' Without a project row, the address and the bank texts for rent stay empty.
        If pj IsNot Nothing Then
            xStrasse = pj.PJstrasse : xPlz = pj.PJplz : xOrt = pj.PJort
            vBank = pj.PJbankMV
            vKontoIBAN = pj.PJbankibanMV
            ' For example, bank "B", IBAN "I" and an empty BIC give "B, IBAN I". A part with an
            ' empty value is dropped together with its label, and the vbLf form below puts one
            ' part per line.
            vKonto1z = Verbinden(", ", pj.PJbankMV, If(pj.PJbankibanMV <> "", "IBAN " & pj.PJbankibanMV, ""), If(pj.PJbankbicMV <> "", "BIC " & pj.PJbankbicMV, ""))
            vKonto3z = Verbinden(vbLf, pj.PJbankMV, If(pj.PJbankibanMV <> "", "IBAN " & pj.PJbankibanMV, ""), If(pj.PJbankbicMV <> "", "BIC " & pj.PJbankbicMV, ""))
            vKontoWortlaut = pj.PJbankWortlautMV
        End If

        ' Einheiten: Haupteinheiten zuerst
        Dim tl As New MVERTRAG_TOPListe
        ' The units are sorted by the type's CTPtxt3 descending, so rows with "1" (main units)
        ' come before rows with an empty text, and then by unit number as text. The contract
        ' number is a Long, so only digits are concatenated into the WHERE clause.
        tl.Load_MVERTRAG_TOP_Liste("", "WHERE MVTvertragsnr = " & mv.MVKvertragsnr & " ORDER BY `Abfrage CODE_POS EINHEITENART`.CTPtxt3 DESC, MVTeinheitennr")
        ' The unit types of all units of the project are read once and then matched to each
        ' contract unit in memory by unit number.
        Dim arten As List(Of Einheitenart) = Lesen(Of Einheitenart)(gCnn, "SELECT TOPeinheitennr, CTPtxt1, CTPtxt3, CTPtxt4 FROM TOPS LEFT JOIN `Abfrage CODE_POS EINHEITENART` ON CTPindex = TOPeinheitenart WHERE TOPprojektnr = ?", "TOPS", mv.MVKprojektnr)
        Dim haupt As New List(Of String), neben As New List(Of String), hauptP As New List(Of String), nebenP As New List(Of String), hauptAP As New List(Of String), nebenAP As New List(Of String)
        Dim vermieter As Long = 0
        For i As Long = 1 To tl.Count_MVERTRAG_TOP
            Dim t As MVERTRAG_TOP = tl.Get_MVERTRAG_TOP(i)
            kaTops.Add(t)
            ' FirstOrDefault takes the first type row with that unit number, or Nothing when the
            ' project has none.
            Dim art As Einheitenart = arten.FirstOrDefault(Function(a) a.TOPeinheitennr = t.MVTeinheitennr)
            Dim artText As String = If(art Is Nothing, "", art.CTPtxt1)
            ' A unit without a type row counts as a main unit.
            Dim istHaupt As Boolean = art Is Nothing OrElse art.CTPtxt3 = "1"
            ' The prefix is CTPtxt4, or "Top " when missing. Unit "5" without a type becomes "Top
            ' 5"; with CTPtxt4 "AP " it becomes "AP 5".
            Dim nrP As String = If(art Is Nothing OrElse art.CTPtxt4 = "", "Top ", art.CTPtxt4) & t.MVTeinheitennr
            ' The landlord is the first nonzero _TOPvkadnr in load order; units without one are
            ' passed over.
            If vermieter = 0 Then vermieter = t._TOPvkadnr
            kaTopnetto += t.MVTnetto : kaTopmwst += t.MVTmwst : kaTopbrutto += t.MVTbrutto
            kaTopnettoBK += t.MVTnetto2 : kaTopmwstBK += t.MVTmwst2 : kaTopbruttoBK += t.MVTbrutto2
            ' Only MVTnettoA decides for all three sums. Net 500 with MVTnettoA 520 adds 520, and
            ' with MVTnettoA 0 it adds 500; VAT and gross follow the same choice.
            kxTopnetto += If(t.MVTnettoA <> 0, t.MVTnettoA, t.MVTnetto)
            kxTopmwst += If(t.MVTnettoA <> 0, t.MVTmwstA, t.MVTmwst)
            kxTopbrutto += If(t.MVTnettoA <> 0, t.MVTbruttoA, t.MVTbrutto)
            If istHaupt Then
                ' Trim drops the leading space when there is no type text, giving "Top 5" instead
                ' of " Top 5".
                haupt.Add(t.MVTeinheitennr) : hauptP.Add(nrP) : hauptAP.Add(Trim(artText & " " & nrP))
                ' xTop1 and xTop1art come from the first main unit only.
                If xTop1 = "" Then xTop1 = t.MVTeinheitennr : xTop1art = artText
            Else
                kaTopnettoTG += t.MVTnetto : kaTopmwstTG += t.MVTmwst : kaTopbruttoTG += t.MVTbrutto
                neben.Add(t.MVTeinheitennr) : nebenP.Add(nrP) : nebenAP.Add(Trim(artText & " " & nrP))
                ' xTop2 is the first side unit.
                If xTop2 = "" Then xTop2 = t.MVTeinheitennr
            End If
        Next
        ' The lists are joined with ", ", so units "1" and "2" give "1, 2"; a kind without units
        ' leaves an empty string.
        kaTopsListe = String.Join(", ", haupt) : kaTopsListeP = String.Join(", ", hauptP) : kaTopsListeAP = String.Join(", ", hauptAP)
        kaTGListe = String.Join(", ", neben) : kaTGListeP = String.Join(", ", nebenP) : kaTGListeAP = String.Join(", ", nebenAP)
        ' The building-lot address and the honorarium VAT percentage come from the first unit in
        ' sort order. Without units, kaHonorarMwStp stays 0, and so do both honorarium VAT
        ' amounts.
        If kaTops.Count > 0 Then
            Dim top1 As TOPS = New TOPS().Read_TOPS(mv.MVKprojektnr, kaTops(0).MVTeinheitennr, "")
            If top1 IsNot Nothing Then kaBaulosAnschrift = top1._BLanschrift
            kaHonorarMwStp = kaTops(0).MVTmwstproz
        End If

        ' Vermieter: Käufer der ersten Einheit
        If vermieter > 0 Then
            Dim v As New Adresse_aufbereitet(vermieter, "P", False, True)
            kaVermieterName = v.aaNameKomplett
            kaVermieterAnschrift = v.aaAnschrift
            kaVermieterStrasseOrt = v.aaStrasseOrt1z
            kaVermieterBriefanrede = v.aaAnrede
        End If

        ' Honorar in Prozent der Nettomiete
        kxHonorarMwStp = kaHonorarMwStp
        ' MVKhonorar is a percentage of the net rent, rounded to two places. Net rent 1000 at 3
        ' percent gives 30.00, and with 20 percent VAT the tax is 6.00.
        kaHonorarNetto = syFunktionen.MathRound(kaTopnetto * mv.MVKhonorar / 100, 2)
        kaHonorarMwSt = syFunktionen.MathRound(kaHonorarNetto * kaHonorarMwStp / 100, 2)
        ' Gross is the sum of the two rounded parts, 36.00 in the example above, so it needs no
        ' further rounding.
        kaHonorarBrutto = kaHonorarNetto + kaHonorarMwSt
        ' The same calculation runs on the indexed net sum kxTopnetto.
        kxHonorarNetto = syFunktionen.MathRound(kxTopnetto * mv.MVKhonorar / 100, 2)
        kxHonorarMwSt = syFunktionen.MathRound(kxHonorarNetto * kxHonorarMwStp / 100, 2)
        kxHonorarBrutto = kxHonorarNetto + kxHonorarMwSt
    End Sub

    Private Shared Sub Mieter(ByVal a As Adresse_aufbereitet, ByRef nAnrede As String, ByRef nTitel As String, ByRef nVname As String, ByRef nFname As String, ByRef nMname As String,
                              ByRef nNameKomplett As String, ByRef nMieter As String, ByRef nMieterEinz As String, ByRef nAnschrift As String, ByRef nAnschriftEinz As String,
                              ByRef nBeruf As String, ByRef nFamstand As String, ByRef nGebdat As String, ByRef nGebort As String, ByRef nStaatsb As String, ByRef nLand As String,
                              ByRef nSvnr As String, ByRef nTel As String, ByRef nTelefon As String, ByRef nTelFirma As String, ByRef nTelefonFirma As String,
                              ByRef nMobil As String, ByRef nMobilFirma As String, ByRef nFax As String, ByRef nEmail As String, ByRef nName As String, ByRef nNameoA As String, ByRef nUid As String)
        Dim ad As ADRESSE = a._AD
        ' nMname, profession, marital status and place of birth are read from the raw address
        ' record a._AD rather than from the prepared texts.
        nAnrede = a.ADanredeText : nTitel = a.ADtitelText : nVname = a.aaVName : nFname = a.aaNName : nMname = ad.ADledname
        nNameKomplett = a.aaNameKomplett : nMieter = a.aaNameoA : nMieterEinz = a.aaAnschriftWV
        nAnschrift = a.aaAnschrift : nAnschriftEinz = a.aaStrasseOrt1z
        nBeruf = ad.ADberuf : nFamstand = ad.ADfamstand : nGebort = ad.ADgebort : nStaatsb = a.aaStaatsb : nLand = a.aaLand : nSvnr = a.aaSVNR
        ' The birth date is formatted with gDatfmt only when it lies after NULL_DATE; otherwise
        ' the field is an empty string.
        nGebdat = If(a.aaGeburtsdatum > NULL_DATE, Format(a.aaGeburtsdatum, gDatfmt), "")
        nTel = a.aaTelp : nTelefon = a.aaTelefon1 : nTelFirma = a.aaTelf : nTelefonFirma = a.aaTelefonFirma
        ' nMobilFirma takes aaMobil2.
        nMobil = a.aaMobil1 : nMobilFirma = a.aaMobil2 : nFax = a.aaFax : nEmail = a.aaEmail
        nName = a.aaNameKomplett : nNameoA = a.aaNameoA : nUid = a.aaUID
    End Sub

    Private Shared Function Verbinden(ByVal nTrenner As String, ByVal ParamArray nTexte() As String) As String
        ' Nothing and "" entries are skipped, so no separators are doubled; when all entries are
        ' empty, the result is "".
        Return String.Join(nTrenner, nTexte.Where(Function(t) Not String.IsNullOrEmpty(t)))
    End Function
End Class
