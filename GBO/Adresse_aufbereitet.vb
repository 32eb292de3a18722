Imports VELLENIA.syKonstanten

''' <summary>
''' Eine Adresse als Texte für Briefe, Verträge, Listen und Portale: Namen, Anschrift (Zeilen mit
''' vbLf getrennt), Anrede, Telefon, Bank. nZuskennz wählt die Anschrift: "F" die der Firma
''' (ADfadnr) mit "z.H." der Person, "P" die eigene, "*"/"H" nach dem Zusendekennzeichen der
''' Adresse. Die beiden Schalter der Aufrufer ändern nichts an den Texten.
''' </summary>
Public Class Adresse_aufbereitet
    ''' <summary>
    ''' Starts as an empty record, so when the address number is not found and the constructor exits
    ''' early, _AD is still an object and every text property stays "".
    ''' </summary>
    Public Property _AD As ADRESSE = New ADRESSE
    Public Property ADanredeText As String = ""
    Public Property ADtitelText As String = ""
    Public Property aaSube As String = ""
    Public Property aaName As String = ""
    Public Property aaNName As String = ""
    Public Property aaVName As String = ""
    Public Property aaVNameoT As String = ""
    Public Property aaNameoA As String = ""
    Public Property aaNameoA2 As String = ""
    Public Property aaNameKomplett As String = ""
    Public Property aaNameFirma As String = ""
    Public Property aaFirma As String = ""
    Public Property aaAnrede As String = ""
    Public Property aaAnredeP As String = ""
    Public Property aaStrasse As String = ""
    Public Property aaPlz As String = ""
    Public Property aaOrtsolo As String = ""
    Public Property aaOrt As String = ""
    Public Property aaOrt1z As String = ""
    Public Property aaLand As String = ""
    Public Property aaStrasseOrt As String = ""
    Public Property aaStrasseOrt1z As String = ""
    Public Property aaAnschrift As String = ""
    Public Property aaAnschriftSolo As String = ""
    Public Property aaAnschriftWV As String = ""
    Public Property aaAnschriftWVadr As String = ""
    Public Property aaAnschriftWVadr1z As String = ""
    Public Property aaTelefon As String = ""
    Public Property aaTelp As String = ""
    Public Property aaTelf As String = ""
    Public Property aaTelefonFirma As String = ""
    Public Property aaTelefonMobil As String = ""
    Public Property aaTelefon1 As String = ""
    Public Property aaTelefon1f As String = ""
    Public Property aaMobil1 As String = ""
    Public Property aaMobil2 As String = ""
    Public Property aaFax As String = ""
    Public Property aaEmail As String = ""
    Public Property aaInternet As String = ""
    Public Property aaUID As String = ""
    Public Property aaUIDsolo As String = ""
    Public Property aaFNR As String = ""
    Public Property aaDGNR As String = ""
    Public Property aaSVNR As String = ""
    ''' <summary>
    ''' Stays Date.MinValue, and aaFoto stays 0, when the address is not found.
    ''' </summary>
    Public Property aaGeburtsdatum As Date
    Public Property aaStaatsb As String = ""
    Public Property aaFoto As Long
    Public Property aaBank As String = ""
    Public Property aaKonto As String = ""
    Public Property aaKontoIBAN As String = ""
    Public Property aaKonto1z As String = ""
    Public Property aaKonto3z As String = ""
    Public Property aaKontoFibuDeb As String = ""

    Public Sub New(ByVal nADadnr As Long, ByVal nZuskennz As String, ByVal nSchalter1 As Boolean, ByVal nSchalter2 As Boolean)
        Dim a As ADRESSE = ADRESSE.Read_ADRESSE(nADadnr)
        If a Is Nothing Then Exit Sub
        _AD = a
        Dim f As ADRESSE = Nothing
        ' The company is loaded only when ADfadnr points to a different record. An address naming
        ' itself as its company gets f = Nothing, and every later company fallback then yields "".
        If a.ADfadnr > 0 AndAlso a.ADfadnr <> a.ADadnr Then f = ADRESSE.Read_ADRESSE(a.ADfadnr)
        Dim istFirma As Boolean = (a.ADadtype = "F")

        ADanredeText = AdCodetext("ANREDE", a.ADanrede, 1)
        ADtitelText = AdCodetext("TITEL", a.ADtitel, 1)
        aaSube = a.ADsube
        aaNName = a.ADznf1
        aaVName = a.ADvnf2
        aaVNameoT = a.ADvnf2
        ' A company's name joins both name fields; a person's name is ADznf1 alone, the same value
        ' as aaNName.
        aaName = If(istFirma, Trim(a.ADznf1 & " " & a.ADvnf2), a.ADznf1)
        If istFirma Then
            aaNameoA = Trim(a.ADznf1 & " " & a.ADvnf2)
            aaNameoA2 = Zeilen(a.ADznf1, a.ADvnf2)
        Else
            ' The nested Trims drop missing parts. With no title, ADvnf2 "Anna" and ADznf1
            ' "Berger", the result is "Anna Berger" with no leading space.
            aaNameoA = Trim(Trim(ADtitelText & " " & a.ADvnf2) & " " & a.ADznf1)
            aaNameoA2 = aaNameoA
        End If
        aaNameKomplett = If(istFirma, aaNameoA, Trim(ADanredeText & " " & aaNameoA))
        ' For a person, aaFirma is the linked company's name, or "" without one; aaNameFirma then
        ' falls back to the person's own name.
        aaFirma = If(istFirma, aaNameoA, If(f IsNot Nothing, Trim(f.ADznf1 & " " & f.ADvnf2), ""))
        aaNameFirma = If(aaFirma <> "", aaFirma, aaNameoA)

        aaAnredeP = Briefanrede(a)
        ' A stored letter salutation in ADbriefa overrides the one built from the code table.
        aaAnrede = If(a.ADbriefa <> "", a.ADbriefa, aaAnredeP)

        ' Anschrift: die der Firma bei Zusendung an die Firma oder wenn die eigene fehlt
        Dim kennz As String = If(nZuskennz = "*" OrElse nZuskennz = "H" OrElse nZuskennz = "", a.ADzuskennz, nZuskennz)
        ' "*", "H" and "" defer to the address's own ADzuskennz. The company address is used only
        ' if f exists and either the flag is "F" or the own street and town are both blank. For
        ' example, "P" with an empty street and town still takes the company's.
        Dim anFirma As Boolean = f IsNot Nothing AndAlso (kennz = "F" OrElse Trim(a.ADstrasse & a.ADort) = "")
        ' q is the single source of street, postcode, town and country for all anschrift texts
        ' below.
        Dim q As ADRESSE = If(anFirma, f, a)
        aaStrasse = Trim(q.ADstrasse)
        aaPlz = q.ADplz
        aaOrtsolo = q.ADort
        aaLand = q.ADland
        aaOrt = Trim(aaPlz & " " & aaOrtsolo)
        ' An empty country or "A" gets no prefix. Otherwise the code is prefixed, so aaLand "D"
        ' and aaOrt "10115 Berlin" give "D-10115 Berlin".
        aaOrt1z = If(aaLand <> "" AndAlso aaLand <> "A", aaLand & "-" & aaOrt, aaOrt)
        ' The country line is the LAND code text 1 in capitals, only for the same countries that
        ' get a prefix.
        Dim landZeile As String = If(aaLand <> "" AndAlso aaLand <> "A", UCase(AdCodetext("LAND", aaLand, 1)), "")
        aaStrasseOrt = Zeilen(aaStrasse, aaOrt, landZeile)
        aaStrasseOrt1z = Trim(If(aaStrasse <> "", aaStrasse & ", ", "") & aaOrt1z)

        Dim namen As String
        ' The company's name lines come first, then "z.H." and the person's full name. If
        ' aaNameKomplett is empty, that line is just "z.H.".
        If anFirma Then
            namen = Zeilen(f.ADznf1, f.ADvnf2, Trim("z.H. " & aaNameKomplett))
        ElseIf istFirma Then
            namen = aaNameoA2
        Else
            namen = Zeilen(ADanredeText, aaNameoA)
        End If
        aaAnschrift = Zeilen(namen, aaStrasseOrt)
        aaAnschriftSolo = aaAnschrift
        ' Same lines as aaAnschrift but without the salutation line and without the "z.H." line.
        aaAnschriftWVadr = Zeilen(If(anFirma, Zeilen(f.ADznf1, f.ADvnf2), If(istFirma, aaNameoA2, aaNameoA)), aaStrasseOrt)
        aaAnschriftWVadr1z = Trim(aaNameFirma & If(aaStrasseOrt1z <> "", ", " & aaStrasseOrt1z, ""))
        aaAnschriftWV = Trim(aaNameKomplett & If(aaStrasseOrt1z <> "", ", " & aaStrasseOrt1z, ""))

        aaTelp = a.ADtelp
        aaTelf = If(a.ADtelf <> "", a.ADtelf, If(f IsNot Nothing, f.ADtelf, ""))
        aaTelefon = a.ADtelp
        aaTelefonFirma = aaTelf
        aaMobil1 = a.ADmobil1
        aaMobil2 = a.ADmobil2
        aaTelefonMobil = If(a.ADmobil1 <> "", a.ADmobil1, a.ADmobil2)
        ' Erste takes the first non-blank number. aaTelefon1 prefers private then mobile 1, while
        ' aaTelefon1f prefers the company number then mobile 2.
        aaTelefon1 = Erste(a.ADtelp, a.ADmobil1, aaTelf, a.ADmobil2)
        aaTelefon1f = Erste(aaTelf, a.ADmobil2, a.ADtelp, a.ADmobil1)
        aaFax = Erste(a.ADfaxf, a.ADfaxp, If(f IsNot Nothing, f.ADfaxf, ""))
        aaEmail = a.ADemail
        aaInternet = If(a.ADinternet <> "", a.ADinternet, If(f IsNot Nothing, f.ADinternet, ""))

        aaUID = If(a.ADuid <> "", a.ADuid, If(f IsNot Nothing, f.ADuid, ""))
        ' Strips leading capital letters and spaces, so "AB 123" becomes "123"; lowercase letters
        ' are kept.
        aaUIDsolo = aaUID.TrimStart("A"c, "B"c, "C"c, "D"c, "E"c, "F"c, "G"c, "H"c, "I"c, "J"c, "K"c, "L"c, "M"c, "N"c, "O"c, "P"c, "Q"c, "R"c, "S"c, "T"c, "U"c, "V"c, "W"c, "X"c, "Y"c, "Z"c, " "c)
        aaFNR = If(a.ADfinummer <> "", a.ADfinummer, If(f IsNot Nothing, f.ADfinummer, ""))
        aaDGNR = a.ADdgnr
        aaSVNR = a.ADsvnr
        aaGeburtsdatum = a.ADgebdatum
        aaStaatsb = AdCodetext("LAND", a.ADstaatsb, 1)
        aaFoto = a.ADfoto

        aaBank = a.ADbank
        aaKontoIBAN = a.ADbankiban
        ' The IBAN is preferred over ADbankkonto, but either is labelled "IBAN" below. aaKonto1z
        ' and aaKonto3z stay "" when neither exists.
        aaKonto = If(a.ADbankiban <> "", a.ADbankiban, a.ADbankkonto)
        If aaKonto <> "" Then
            aaKonto1z = Trim(If(a.ADbank <> "", a.ADbank & ", ", "") & "IBAN " & aaKonto & If(a.ADbankbic <> "", ", BIC " & a.ADbankbic, ""))
            aaKonto3z = Zeilen(a.ADbank, "IBAN " & aaKonto, If(a.ADbankbic <> "", "BIC " & a.ADbankbic, ""))
        End If
        aaKontoFibuDeb = a.ADkontoDeb
    End Sub

    ''' <summary>
    ''' Die Anrede aus der Code-Tabelle (ANREDE_&lt;Sprache&gt;, sonst ANREDE, Text 3, "&amp;" steht für
    ''' Titel und Zuname); ohne Eintrag die allgemeine.
    ''' </summary>
    Private Shared Function Briefanrede(ByVal a As ADRESSE) As String
        ' The language table ANREDE_<ADsprache> is tried first, then ANREDE, both text 3. A
        ' company always gets the general salutation, even when a pattern exists.
        Dim muster As String = ""
        If a.ADsprache <> "" Then muster = AdCodetext("ANREDE_" & a.ADsprache, a.ADanrede, 3)
        If muster = "" Then muster = AdCodetext("ANREDE", a.ADanrede, 3)
        If muster = "" OrElse a.ADadtype = "F" Then Return "Sehr geehrte Damen und Herren,"
        Dim titel As String = AdCodetext("TITEL", a.ADtitel, 2)
        ' "&" becomes title text 2 plus surname. Pattern "Sehr geehrter Herr &," with title "Dr."
        ' and surname "Berger" gives "Sehr geehrter Herr Dr. Berger,".
        Return Trim(Replace(muster, "&", Trim(titel & " " & a.ADznf1)))
    End Function

    ''' <summary>
    ''' Nothing and blank parts are skipped, and each part is trimmed before joining with vbLf; if
    ''' all are blank the result is "".
    ''' </summary>
    Private Shared Function Zeilen(ByVal ParamArray nTexte() As String) As String
        Return String.Join(vbLf, nTexte.Where(Function(t) Trim(If(t, "")) <> "").Select(Function(t) Trim(t)))
    End Function

    ''' <summary>
    ''' Returns the first non-blank text untrimmed, or "" if there is none.
    ''' </summary>
    Private Shared Function Erste(ByVal ParamArray nTexte() As String) As String
        Return If(nTexte.FirstOrDefault(Function(t) Trim(If(t, "")) <> ""), "")
    End Function
End Class

''' <summary>
''' Telefon und E-Mail einer Adresse für Listen und Anruf: privat, Firma (sonst die der Firma),
''' E-Mail.
''' </summary>
Public Class Telefon_aufbereitet
    Public Property aaTelefon As String = ""
    Public Property aaTelefonFirma As String = ""
    Public Property aaEmail As String = ""

    Public Sub New(ByVal nADadnr As Long)
        Dim a As ADRESSE = ADRESSE.Read_ADRESSE(nADadnr)
        If a Is Nothing Then Exit Sub
        ' Private falls back to mobile 1; the company number falls back to mobile 2 and then to
        ' the company record's ADtelf. A missing address leaves all three "".
        aaTelefon = If(a.ADtelp <> "", a.ADtelp, a.ADmobil1)
        aaTelefonFirma = If(a.ADtelf <> "", a.ADtelf, a.ADmobil2)
        If aaTelefonFirma = "" AndAlso a.ADfadnr > 0 Then
            Dim f As ADRESSE = ADRESSE.Read_ADRESSE(a.ADfadnr)
            If f IsNot Nothing Then aaTelefonFirma = f.ADtelf
        End If
        aaEmail = a.ADemail
    End Sub
End Class
