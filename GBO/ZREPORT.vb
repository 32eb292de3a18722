Imports VELLENIA.syKonstanten

''' <summary>
''' Reporttabelle ZREPORT1 (Arbeitsdatenbank): Kopfzeile und Zeilen der Adressherkunft je Projekt (Spalten V01..V10 = Projekte). ReportUser ist der Benutzer, der die Zeile
''' geschrieben hat.
''' </summary>
Public Class ZREPORT1
    ''' <summary>
    ''' ReportZeile sets this property by name through CallByName, so renaming it breaks every
    ''' report insert at run time rather than at compile time. Any value the caller assigns is
    ''' overwritten with gWinUser.
    ''' </summary>
    Public Property ReportUser As String = ""
    Public Property Herkunft As String = ""
    Public Property Total As String = ""
    ''' <summary>
    ''' V01 to V10 are Strings here, unlike the Decimal V01..V10 of ZREPORT2, so the same table can
    ''' carry a heading row of text as well as data rows.
    ''' </summary>
    Public Property V01 As String = ""
    Public Property V02 As String = ""
    Public Property V03 As String = ""
    Public Property V04 As String = ""
    Public Property V05 As String = ""
    Public Property V06 As String = ""
    Public Property V07 As String = ""
    Public Property V08 As String = ""
    Public Property V09 As String = ""
    Public Property V10 As String = ""

    Public Function Insert_ZREPORT1(ByVal nZREPORT1 As ZREPORT1) As Boolean
        ' Like every ZREPORT insert in this file, the row goes through ReportZeile to the working
        ' database gCnnT, not to gCnn.
        Return ReportZeile("ZREPORT1", nZREPORT1)
    End Function
End Class

''' <summary>
''' Reporttabelle ZREPORT2 (Arbeitsdatenbank): Anzahl Adressen je Herkunft und Projekt. ReportUser ist der Benutzer, der die Zeile
''' geschrieben hat.
''' </summary>
Public Class ZREPORT2
    Public Property ReportUser As String = ""
    Public Property Herkunft As String = ""
    ''' <summary>
    ''' Sort is a Long here, while ZREPORT4, ZREPORT15 and ZREPORT18 carry their sort column as a
    ''' String.
    ''' </summary>
    Public Property Sort As Long
    Public Property Total As Decimal
    Public Property V01 As Decimal
    Public Property V02 As Decimal
    Public Property V03 As Decimal
    Public Property V04 As Decimal
    Public Property V05 As Decimal
    Public Property V06 As Decimal
    Public Property V07 As Decimal
    Public Property V08 As Decimal
    Public Property V09 As Decimal
    Public Property V10 As Decimal

    Public Function Insert_ZREPORT2(ByVal nZREPORT2 As ZREPORT2) As Boolean
        ' Returns whatever Einfügen reports for the gCnnT insert; there is no check of its own.
        Return ReportZeile("ZREPORT2", nZREPORT2)
    End Function
End Class

''' <summary>
''' Reporttabelle ZREPORT3 (Arbeitsdatenbank): Erlöse eines Projekts (Brutto/Netto nach BN). ReportUser ist der Benutzer, der die Zeile
''' geschrieben hat.
''' </summary>
Public Class ZREPORT3
    Public Property ReportUser As String = ""
    Public Property PJprojektnr As Long
    Public Property BN As String = ""
    Public Property EEIN As Decimal
    Public Property EEINgu As Decimal
    Public Property EEINiv As Decimal
    Public Property EEINPnv As Decimal
    Public Property EMEP As Decimal
    Public Property EMIP As Decimal
    Public Property EMWST As Decimal
    Public Property UST As Decimal

    ''' <summary>
    ''' Schreibt die Erlöse des Projekts brutto (BN "Brutto").
    ''' </summary>
    Public Function Insert_ZREPORT3(ByVal nProjekt As Object, ByVal nZREPORT3 As ZREPORT3) As Boolean
        ' The marker is set on the caller's object before writing, so one object reused for both
        ' calls ends up holding the value of the later call.
        nZREPORT3.BN = "Brutto"
        Return ReportZeile("ZREPORT3", nZREPORT3)
    End Function

    ''' <summary>
    ''' Schreibt die Erlöse des Projekts netto (BN "Netto").
    ''' </summary>
    Public Function Insert_ZREPORT3_netto(ByVal nProjekt As Object, ByVal nZREPORT3 As ZREPORT3) As Boolean
        ' Same row layout and target table as Insert_ZREPORT3; only the marker value "Netto"
        ' differs. This lets a gross row and a net row for one project sit side by side in
        ' ZREPORT3.
        nZREPORT3.BN = "Netto"
        Return ReportZeile("ZREPORT3", nZREPORT3)
    End Function
End Class

''' <summary>
''' Reporttabelle ZREPORT4 (Arbeitsdatenbank): Käuferliste / Kaufverträge mit Käuferdaten. ReportUser ist der Benutzer, der die Zeile
''' geschrieben hat.
''' </summary>
Public Class ZREPORT4
    Public Property ReportUser As String = ""
    Public Property PJprojektnr As Long
    Public Property KVKvertragsnr As Long
    Public Property AnzTops As Long
    Public Property Steuerprozent As Decimal
    Public Property KVKbruttoIst As Decimal
    Public Property KVKbruttoPlan As Decimal
    Public Property KVKnfl As Decimal
    Public Property KVKwbf As Decimal
    Public Property BGbetrag As Decimal
    Public Property PJname As String = ""
    Public Property PJkurzzeichen As String = ""
    Public Property Sort As String = ""
    Public Property Kaeufer As String = ""
    Public Property Anrede As String = ""
    Public Property Titel As String = ""
    Public Property Vorname As String = ""
    Public Property Nachname As String = ""
    Public Property Strasse As String = ""
    Public Property Plz As String = ""
    Public Property Ort As String = ""
    Public Property Anschrift As String = ""
    Public Property Telefon As String = ""
    Public Property Email As String = ""
    Public Property ADemail As String = ""
    Public Property ADtelf As String = ""
    Public Property ADtelp As String = ""
    Public Property ADtelmail As String = ""
    Public Property ADuid As String = ""
    Public Property ADsprache As String = ""
    Public Property Adressherkunft As String = ""
    Public Property Bindung As String = ""
    Public Property Baulos As String = ""
    Public Property Tops As String = ""
    Public Property TopsPar As String = ""
    Public Property TopsRest As String = ""
    Public Property TopsTG2 As String = ""
    Public Property TopTG As String = ""
    Public Property TopGeschoss As String = ""
    ''' <summary>
    ''' The dates and flags of ZREPORT4 are Strings, so they arrive already formatted and order as
    ''' text, not by date.
    ''' </summary>
    Public Property KVKdatum As String = ""
    Public Property KVKunterschrift As String = ""
    Public Property KVKuebergabe As String = ""
    Public Property KVKsteuertyp As String = ""
    Public Property KVKbemerkungen As String = ""
    Public Property KVKobjadresse As String = ""
    Public Property KVKgarantie As String = ""
    Public Property KVdatU As String = ""
    Public Property BGart As String = ""
    Public Property BGbank As String = ""
    Public Property BGdatA As String = ""
    Public Property BGdatE As String = ""
    Public Property BGeinmal As String = ""
    Public Property BGus As String = ""
    Public Property KAnrede As String = ""
    Public Property KTitel As String = ""
    Public Property KVorname As String = ""
    Public Property KNachname As String = ""
    Public Property KStrasse As String = ""
    Public Property KOrt As String = ""
    Public Property KTelefon As String = ""
    Public Property KEmail As String = ""

    Public Function Insert_ZREPORT4(ByVal nZREPORT4 As ZREPORT4) As Boolean
        ' A single wide row per written object; every property of the class goes to ZREPORT4
        ' through ReportZeile.
        Return ReportZeile("ZREPORT4", nZREPORT4)
    End Function
End Class

''' <summary>
''' Reporttabelle ZREPORT5 (Arbeitsdatenbank): Kostenschätzung und Prognose je Gewerkegruppe. ReportUser ist der Benutzer, der die Zeile
''' geschrieben hat.
''' </summary>
Public Class ZREPORT5
    Public Property ReportUser As String = ""
    Public Property PJprojektnr As Long
    Public Property GEWgruppe As String = ""
    Public Property Bezeichnung As String = ""
    Public Property KS As Decimal
    Public Property PR As Decimal

    Public Function Insert_ZREPORT5(ByVal nZREPORT5 As ZREPORT5) As Boolean
        ' Written by ReportZeile with the current user in ReportUser, like the other report
        ' tables.
        Return ReportZeile("ZREPORT5", nZREPORT5)
    End Function
End Class

''' <summary>
''' Reporttabelle ZREPORT8 (Arbeitsdatenbank): Kontoauszug Kaufvertrag: Rechnungen und Zahlungen mit Verzugszinsen. ReportUser ist der Benutzer, der die Zeile
''' geschrieben hat.
''' </summary>
Public Class ZREPORT8
    Public Property ReportUser As String = ""
    Public Property PJprojektnr As Long
    Public Property KVKvertragsnr As Long
    Public Property ARKarechnungsnr As Long
    Public Property Zinstage As Long
    Public Property KVKsteuertyp As String = ""
    Public Property Rechnungsart As String = ""
    Public Property ARKbelegnummer As String = ""
    ''' <summary>
    ''' ARKdatum, ARKfaellig and ZLGdatum are real Dates here, unlike the text dates of ZREPORT4 and
    ''' ZREPORT15.
    ''' </summary>
    Public Property ARKdatum As Date
    Public Property ARKfaellig As Date
    Public Property ZLGdatum As Date
    Public Property ARKnetto As Decimal
    Public Property ARKmwst As Decimal
    Public Property ARKmwstproz As Decimal
    Public Property ARKbrutto As Decimal
    Public Property ZLGbetrag As Decimal
    Public Property Zinsen As Decimal
    Public Property Saldo As Decimal

    Public Function Insert_ZREPORT8(ByVal nZREPORT8 As ZREPORT8) As Boolean
        ' Nothing here computes Zinsen or Saldo; the caller fills them before the insert.
        Return ReportZeile("ZREPORT8", nZREPORT8)
    End Function
End Class

''' <summary>
''' Reporttabelle ZREPORT8A (Arbeitsdatenbank): Kontoauszug Kaufvertrag: Einheiten des Vertrags. ReportUser ist der Benutzer, der die Zeile
''' geschrieben hat.
''' </summary>
Public Class ZREPORT8A
    Public Property ReportUser As String = ""
    Public Property PJprojektnr As Long
    Public Property KVKvertragsnr As Long
    Public Property Kaeufer As String = ""
    Public Property Tops As String = ""
    Public Property TopsPar As String = ""
    Public Property KVTeinheitenart As String = ""
    Public Property KVTeinheitennr As String = ""
    Public Property KVTtext As String = ""
    Public Property TOPparifizierung As String = ""
    Public Property Kaufpreis As Decimal
    Public Property KaufpreisNetto As Decimal
    Public Property KaufpreisMwst As Decimal
    Public Property KVTnetto As Decimal
    Public Property KVTmwst As Decimal
    Public Property KVTmwstproz As Decimal
    Public Property KVTbrutto As Decimal
    Public Property MPnetto As Decimal
    Public Property MPmwst As Decimal
    Public Property MPmwstproz As Decimal
    Public Property MPbrutto As Decimal
    Public Property Bezahlt As Decimal
    Public Property Zinsen As Decimal

    Public Function Insert_ZREPORT8A(ByVal nZREPORT8A As ZREPORT8A) As Boolean
        ' Goes to ZREPORT8A on gCnnT; the two Kontoauszug companion classes ZREPORT8 and ZREPORT8B
        ' use their own tables.
        Return ReportZeile("ZREPORT8A", nZREPORT8A)
    End Function
End Class

''' <summary>
''' Reporttabelle ZREPORT8B (Arbeitsdatenbank): Kontoauszug Kaufvertrag: Positionen des Vertrags. ReportUser ist der Benutzer, der die Zeile
''' geschrieben hat.
''' </summary>
Public Class ZREPORT8B
    Public Property ReportUser As String = ""
    Public Property PJprojektnr As Long
    Public Property KVKvertragsnr As Long
    Public Property KVPposnr As Long
    Public Property KVPtext As String = ""
    Public Property KVPbrutto As Decimal
    Public Property Kaufpreis As Decimal
    Public Property Bezahlt As Decimal
    Public Property Zinsen As Decimal

    Public Function Insert_ZREPORT8B(ByVal nZREPORT8B As ZREPORT8B) As Boolean
        ' Same path as the other inserts: ReportUser is set to gWinUser, then the object is
        ' written to ZREPORT8B.
        Return ReportZeile("ZREPORT8B", nZREPORT8B)
    End Function
End Class

''' <summary>
''' Reporttabelle ZREPORT10 (Arbeitsdatenbank): Druck eines Geschäftsfalls oder einer Wiedervorlage mit Verteiler. ReportUser ist der Benutzer, der die Zeile
''' geschrieben hat.
''' </summary>
Public Class ZREPORT10
    Public Property ReportUser As String = ""
    Public Property Bezeichnung As String = ""
    Public Property Memotext As String = ""
    Public Property Benutzer As String = ""
    Public Property Verteiler As String = ""
    ''' <summary>
    ''' Datum and Faellig are Dates here, so they are stored as values, not as preformatted text.
    ''' </summary>
    Public Property Datum As Date
    Public Property Faellig As Date

    Public Function Insert_ZREPORT10(ByVal nZREPORT10 As ZREPORT10) As Boolean
        ' Each call adds one row. Delete_ZREPORT10 is the way to remove the earlier rows before a
        ' new print.
        Return ReportZeile("ZREPORT10", nZREPORT10)
    End Function

    ''' <summary>
    ''' Löscht die Zeilen des Benutzers vor einem neuen Druck.
    ''' </summary>
    Public Function Delete_ZREPORT10() As Boolean
        ' The condition 1=1 holds for every row, so it narrows nothing on its own. Which rows are
        ' removed is decided inside A_BO.Delete_ALL_user, which gets the table name.
        Return A_BO.Delete_ALL_user("ZREPORT10", "1=1")
    End Function
End Class

''' <summary>
''' Reporttabelle ZREPORT11 (Arbeitsdatenbank): Einheiten eines Projekts für Rohertrags- und Verkaufslisten. ReportUser ist der Benutzer, der die Zeile
''' geschrieben hat.
''' </summary>
Public Class ZREPORT11
    Public Property ReportUser As String = ""
    Public Property PJprojektnr As Long
    Public Property PJname As String = ""
    Public Property PJkurzzeichen As String = ""
    Public Property TOPbaulos As String = ""
    Public Property TOPeinheitennr As String = ""
    Public Property TOPeinheitenart As String = ""
    Public Property Einheitenart As String = ""
    Public Property Einheitensort As String = ""
    Public Property Geschoss As String = ""
    Public Property TOPehstatus As String = ""
    Public Property TOPbemerkung As String = ""
    Public Property Käufer As String = ""
    Public Property DatVertrag As String = ""
    Public Property DatUebergabe As String = ""
    Public Property VertSchlHKart As String = ""
    ''' <summary>
    ''' TOPwbf is a Boolean, while the neighbouring WBF figures PJwbf, PJwbfmax, WBF and TOPwbfB are
    ''' Decimals.
    ''' </summary>
    Public Property TOPwbf As Boolean
    Public Property PJwbf As Decimal
    Public Property PJwbfmax As Decimal
    Public Property WBF As Decimal
    Public Property TOPwbfB As Decimal
    Public Property TOPzimmer As Decimal
    Public Property TOPwohnflaeche As Decimal
    Public Property TOPnutzflaeche As Decimal
    Public Property TOPbalkon As Decimal
    Public Property TOPterasse As Decimal
    Public Property TOPgarten As Decimal
    Public Property TOPkellerabteil As Decimal
    Public Property TOPnutzwert As Decimal
    Public Property Tausendstel As Decimal
    Public Property VertSchlHK As Decimal
    Public Property TOPvkpreisnetto As Decimal
    Public Property TOPvkpreisbrutto As Decimal
    Public Property TOPvkISTnetto As Decimal
    Public Property TOPvkISTmwst As Decimal
    Public Property TOPvkISTbrutto As Decimal
    Public Property MehrMinder As Decimal
    Public Property Rechtsgebuehren As Decimal
    Public Property MWST As Decimal
    Public Property MWSTP As Decimal
    Public Property VST As Decimal
    Public Property VSTP As Decimal
    Public Property Verkauft As Decimal
    Public Property Investor As Decimal
    Public Property Ertragsanteil As Decimal
    Public Property Kostenanteil As Decimal
    Public Property Grundanteil As Decimal
    Public Property Rohanteil As Decimal
    Public Property RohanteilUebg As Decimal
    Public Property EURv As Decimal
    Public Property EURi As Decimal
    Public Property M2v As Decimal
    Public Property M2i As Decimal
    Public Property GB As Decimal
    Public Property GBv As Decimal
    Public Property GBi As Decimal

    Public Function Insert_ZREPORT11(ByVal nZREPORT11 As ZREPORT11) As Boolean
        ' Returns the result of Einfügen on gCnnT unchanged.
        Return ReportZeile("ZREPORT11", nZREPORT11)
    End Function
End Class

''' <summary>
''' Reporttabelle ZREPORT13 (Arbeitsdatenbank): Preisliste der Einheiten eines Projekts. ReportUser ist der Benutzer, der die Zeile
''' geschrieben hat.
''' </summary>
Public Class ZREPORT13
    Public Property ReportUser As String = ""
    Public Property PJprojektnr As Long
    Public Property PJname As String = ""
    Public Property PJkurzzeichen As String = ""
    Public Property Baulos As String = ""
    Public Property TopW As String = ""
    Public Property TopTG As String = ""
    Public Property Geschoss As String = ""
    Public Property Haupteinheit As String = ""
    Public Property Kaeufer As String = ""
    Public Property ENAN As String = ""
    Public Property PJwbf As Decimal
    Public Property WBF As Decimal
    Public Property Zimmer As Decimal
    Public Property WFL As Decimal
    Public Property WFLverkauft As Decimal
    Public Property Balkon As Decimal
    Public Property Terrasse As Decimal
    Public Property Garten As Decimal
    Public Property Keller As Decimal
    Public Property Sonstiges As Decimal
    Public Property PreisAN As Decimal
    Public Property PreisEN As Decimal
    Public Property PreisM2 As Decimal
    Public Property EURverkauft As Decimal
    Public Property Vgebuehr As Decimal

    Public Function Insert_ZREPORT13(ByVal nZREPORT13 As ZREPORT13) As Boolean
        ' Written through ReportZeile, so ReportUser carries gWinUser whatever the caller set.
        Return ReportZeile("ZREPORT13", nZREPORT13)
    End Function
End Class

''' <summary>
''' Reporttabelle ZREPORT14 (Arbeitsdatenbank): Verkaufte Einheiten je Projekt und Monat eines Jahres. ReportUser ist der Benutzer, der die Zeile
''' geschrieben hat.
''' </summary>
Public Class ZREPORT14
    Public Property ReportUser As String = ""
    Public Property PJprojektnr As Long
    ''' <summary>
    ''' Together with V01 to V12, Jahr gives one row per project and year, with twelve value columns
    ''' against ten in ZREPORT1 and ZREPORT2.
    ''' </summary>
    Public Property Jahr As Long
    Public Property PJbereich As String = ""
    Public Property PJname As String = ""
    Public Property PJkurzzeichen As String = ""
    Public Property PJort As String = ""
    Public Property Total As Decimal
    Public Property Verkauft As Decimal
    Public Property VerkauftLfd As Decimal
    Public Property V01 As Decimal
    Public Property V02 As Decimal
    Public Property V03 As Decimal
    Public Property V04 As Decimal
    Public Property V05 As Decimal
    Public Property V06 As Decimal
    Public Property V07 As Decimal
    Public Property V08 As Decimal
    Public Property V09 As Decimal
    Public Property V10 As Decimal
    Public Property V11 As Decimal
    Public Property V12 As Decimal

    Public Function Insert_ZREPORT14(ByVal nZREPORT14 As ZREPORT14) As Boolean
        ' Same insertion path as the other report classes, to table ZREPORT14.
        Return ReportZeile("ZREPORT14", nZREPORT14)
    End Function
End Class

''' <summary>
''' Reporttabelle ZREPORT15 (Arbeitsdatenbank): Rechnungen und offene Beträge der Werkverträge eines Projekts. ReportUser ist der Benutzer, der die Zeile
''' geschrieben hat.
''' </summary>
Public Class ZREPORT15
    Public Property ReportUser As String = ""
    Public Property PJprojektnr As Long
    Public Property ERwvnr As Long
    Public Property ADadnr As Long
    Public Property Sort As String = ""
    Public Property ADsube As String = ""
    Public Property ERwcd As String = ""
    Public Property Rechnungsart As String = ""
    Public Property ERerechnungsnr As String = ""
    ''' <summary>
    ''' ERdatum and ERdatbezahlt are Strings, so any date formatting happens before the insert.
    ''' </summary>
    Public Property ERdatum As String = ""
    Public Property ERdatbezahlt As String = ""
    Public Property WVprognose As Decimal
    Public Property WVoffen As Decimal
    Public Property ERzahlbetrag As Decimal

    Public Function Insert_ZREPORT15(ByVal nZREPORT15 As ZREPORT15) As Boolean
        ' Written through ReportZeile to ZREPORT15 on gCnnT.
        Return ReportZeile("ZREPORT15", nZREPORT15)
    End Function
End Class

''' <summary>
''' Reporttabelle ZREPORT16 (Arbeitsdatenbank): Aktivitäten bei Interessenten. ReportUser ist der Benutzer, der die Zeile
''' geschrieben hat.
''' </summary>
Public Class ZREPORT16
    Public Property ReportUser As String = ""
    Public Property Projektnr As Long
    Public Property Projekt As String = ""
    Public Property Bereich As String = ""
    Public Property Einheit As String = ""
    Public Property Interessent As String = ""
    Public Property Benutzer As String = ""
    ''' <summary>
    ''' Datum is a String for display. DatumSort is a Date beside it, giving the report a
    ''' chronological sort key.
    ''' </summary>
    Public Property Datum As String = ""
    Public Property DatumSort As Date

    Public Function Insert_ZREPORT16(ByVal nZREPORT16 As ZREPORT16) As Boolean
        ' The row is stamped with gWinUser in ReportUser and inserted into ZREPORT16.
        Return ReportZeile("ZREPORT16", nZREPORT16)
    End Function
End Class

''' <summary>
''' Reporttabelle ZREPORT17 (Arbeitsdatenbank): Mängelliste. ReportUser ist der Benutzer, der die Zeile
''' geschrieben hat.
''' </summary>
Public Class ZREPORT17
    Public Property ReportUser As String = ""
    Public Property MNGprojektnr As Long
    Public Property MNGmangelid As Long
    Public Property MNGadnr As Long
    Public Property Liste As String = ""
    Public Property Art As String = ""
    Public Property MNGadsube As String = ""
    Public Property MNGkontakt As String = ""
    Public Property MNGeinheitennr As String = ""
    Public Property MNGgeschoss As String = ""
    Public Property MNGraum As String = ""
    Public Property MNGlage As String = ""
    Public Property MNGart As String = ""
    Public Property MNGart2 As String = ""
    Public Property MNGarbeiten As String = ""
    Public Property MNGkurztext As String = ""
    Public Property MNGbeschreibung As String = ""
    ''' <summary>
    ''' MNGerda and the MNGfd and MNGfr fields are Strings, formatted before the row is written.
    ''' </summary>
    Public Property MNGerda As String = ""
    Public Property MNGfd1 As String = ""
    Public Property MNGfd2 As String = ""
    Public Property MNGfd3 As String = ""
    Public Property MNGfd4 As String = ""
    Public Property MNGfd5 As String = ""
    Public Property MNGfd6 As String = ""
    Public Property MNGfd7 As String = ""
    Public Property MNGfd8 As String = ""
    Public Property MNGfr1 As String = ""
    Public Property MNGfr2 As String = ""

    Public Function Insert_ZREPORT17(ByVal nZREPORT17 As ZREPORT17) As Boolean
        ' One row per written object, inserted into ZREPORT17 through ReportZeile.
        Return ReportZeile("ZREPORT17", nZREPORT17)
    End Function
End Class

''' <summary>
''' Reporttabelle ZREPORT18 (Arbeitsdatenbank): Rohertragsliste je Projekt (ZREPORT18a mit den Kosten der Weiterverrechnung). ReportUser ist der Benutzer, der die Zeile
''' geschrieben hat.
''' </summary>
Public Class ZREPORT18
    Public Property ReportUser As String = ""
    Public Property PJprojektnr As Long
    Public Property JAHR As Long
    Public Property SORT As String = ""
    Public Property PJbereich As String = ""
    Public Property PJname As String = ""
    Public Property PJkurzzeichen As String = ""
    Public Property PJort As String = ""
    Public Property PJstatus As String = ""
    Public Property PJbauherr As String = ""
    Public Property PJfinanzierung As String = ""
    Public Property PJvksperre As String = ""
    Public Property PJwährung As String = ""
    Public Property PJbasvst As String = ""
    Public Property Stand As String = ""
    Public Property Stand2 As String = ""
    Public Property Uegabe As String = ""
    Public Property PJanteil As Decimal
    Public Property UstProz As Decimal
    Public Property PRust As Decimal
    Public Property Eigenkapital As Decimal
    Public Property Obligo As Decimal
    Public Property GSTflaeche As Decimal
    Public Property Grundkosten As Decimal
    Public Property Errichtungskosten As Decimal
    Public Property ErlA As Decimal
    Public Property ErlI As Decimal
    Public Property ErlIx As Decimal
    Public Property ErlP As Decimal
    Public Property ErlPx As Decimal
    Public Property ErlPvk As Decimal
    Public Property KosA As Decimal
    Public Property KosI As Decimal
    Public Property KosP As Decimal
    Public Property RohA As Decimal
    Public Property RohI As Decimal
    Public Property RohIx As Decimal
    Public Property RohP As Decimal
    Public Property RohPx As Decimal
    Public Property RohVJ As Decimal
    Public Property RohLJ As Decimal
    Public Property RohLJrest As Decimal
    Public Property RohNJ1 As Decimal
    Public Property RohNJ2 As Decimal
    Public Property RohNJ3 As Decimal
    Public Property RohNJ4 As Decimal
    Public Property RohNJx As Decimal
    Public Property RohNbil As Decimal
    Public Property DB1 As Decimal
    Public Property IstE As Decimal
    Public Property IstK As Decimal
    Public Property VKstand As Decimal
    Public Property VKstandAnl As Decimal
    Public Property WFges As Decimal
    Public Property WFstk As Decimal
    Public Property WFstkvk As Decimal
    Public Property WFvk As Decimal
    Public Property WFpr As Decimal
    Public Property WFnbil As Decimal
    Public Property WFnbilm As Decimal
    Public Property GWges As Decimal
    Public Property GWstk As Decimal
    Public Property GWstkvk As Decimal
    Public Property GWvk As Decimal
    Public Property GWpr As Decimal
    Public Property GWnbil As Decimal
    Public Property GWnbilm As Decimal
    Public Property APges As Decimal
    Public Property APvk As Decimal
    Public Property APpr As Decimal
    Public Property APnbil As Decimal
    Public Property NWges As Decimal
    Public Property NWvk As Decimal
    Public Property NWpr As Decimal

    ''' <summary>
    ''' Schreibt die Zeile nach ZREPORT18 (nDB "1") oder ZREPORT18a (nDB "2").
    ''' </summary>
    Public Function Insert_ZREPORT18(ByVal nZREPORT18 As ZREPORT18, Optional ByVal nDB As String = "1") As Boolean
        ' Only "2" selects ZREPORT18a; the default "1" and any other value write to ZREPORT18. The
        ' same ZREPORT18 object layout is written to either table.
        Return ReportZeile(If(nDB = "2", "ZREPORT18a", "ZREPORT18"), nZREPORT18)
    End Function
End Class

''' <summary>
''' Reporttabelle ZREPORT18b (Arbeitsdatenbank): Verkaufsfortschritt eines Projekts je Monat. ReportUser ist der Benutzer, der die Zeile
''' geschrieben hat.
''' </summary>
Public Class ZREPORT18b
    Public Property ReportUser As String = ""
    Public Property PJprojektnr As Long
    Public Property PJbereich As String = ""
    ''' <summary>
    ''' Both Datum and DatumSort are Strings here, so DatumSort orders as text. It sorts
    ''' chronologically only if written in a fixed-width form with the year first and a two-digit
    ''' month.
    ''' </summary>
    Public Property Datum As String = ""
    Public Property DatumSort As String = ""
    Public Property WEges As Decimal
    Public Property WEanz As Decimal
    Public Property WEkum As Decimal
    Public Property GSges As Decimal
    Public Property GSanz As Decimal
    Public Property APges As Decimal
    Public Property APanz As Decimal

    Public Function Insert_ZREPORT18b(ByVal nZREPORT18b As ZREPORT18b) As Boolean
        ' Written to ZREPORT18b on gCnnT, the same connection ZREPORT18bListe reads from.
        Return ReportZeile("ZREPORT18b", nZREPORT18b)
    End Function
End Class

''' <summary>
''' Reporttabelle ZREPORT19 (Arbeitsdatenbank): Bilder eines Mangels für den Mängelbericht. ReportUser ist der Benutzer, der die Zeile
''' geschrieben hat.
''' </summary>
Public Class ZREPORT19
    Public Property ReportUser As String = ""
    Public Property TMPmngid As Long
    ''' <summary>
    ''' TMPfile is text, and TMPmngid ties the row to a Mangel; one row is written per call.
    ''' </summary>
    Public Property TMPfile As String = ""

    Public Function Insert_ZREPORT19(ByVal nZREPORT19 As ZREPORT19) As Boolean
        ' Inserted through ReportZeile like every other report row.
        Return ReportZeile("ZREPORT19", nZREPORT19)
    End Function
End Class

Public Class ZREPORT18bListe
    Private mListe As New List(Of ZREPORT18b)

    Public Sub Load_ZREPORT18b_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' Reads from gCnnT, the connection ReportZeile writes to, so rows inserted through
        ' Insert_ZREPORT18b can be read back here. nLimit and nWhere are raw SQL text.
        mListe = Lesen(Of ZREPORT18b)(gCnnT, "SELECT " & nLimit & " * FROM ZREPORT18b " & nWhere, "ZREPORT18b")
    End Sub

    Public ReadOnly Property Count_ZR18b As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_ZR18b(ByVal i As Long) As ZREPORT18b
        ' The index is 1-based with no range check. An i outside 1..Count raises
        ' ArgumentOutOfRangeException.
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' The module is Friend, so ReportZeile is reachable only within this assembly. Every
''' Insert_ZREPORT method above goes through it.
''' </summary>
Friend Module A_ZREPORT
    ''' <summary>
    ''' Schreibt eine Reportzeile in die Arbeitsdatenbank (gCnnT) mit dem Benutzer in ReportUser.
    ''' </summary>
    Friend Function ReportZeile(ByVal nTabelle As String, ByVal nZeile As Object) As Boolean
        ' This is a late-bound set by property name. It works for any object with a public
        ' ReportUser property and raises MissingMemberException for one without. It runs before
        ' the insert so the stored row carries the current user.
        CallByName(nZeile, "ReportUser", CallType.Set, gWinUser)
        ' Einfügen gets the bare object, without KDB.Leerwerte. The table comes from the caller's
        ' nTabelle, so the object type and the table name must belong together.
        Return Einfügen(gCnnT, nTabelle, nZeile)
    End Function
End Module
